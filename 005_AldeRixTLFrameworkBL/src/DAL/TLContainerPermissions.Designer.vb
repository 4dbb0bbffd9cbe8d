Namespace DAL

    '''<summary>
    '''Typed DataSet over tblContainerPermissions; columns and types as
    '''TLDatabaseVersions.InitContainerPermissions leaves them.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class TLContainerPermissions
        Inherits Global.System.Data.DataSet
        
        Private tabletblContainerPermissions As tblContainerPermissionsDataTable
        
        Public Sub New()
            MyBase.New
            Me.DataSetName = "TLContainerPermissions"
            Me.tabletblContainerPermissions = New tblContainerPermissionsDataTable()
            MyBase.Tables.Add(Me.tabletblContainerPermissions)
        End Sub
        
        Public ReadOnly Property tblContainerPermissions() As tblContainerPermissionsDataTable
            Get
                Return Me.tabletblContainerPermissions
            End Get
        End Property
        
        Partial Public Class tblContainerPermissionsDataTable
            Inherits Global.System.Data.TypedTableBase(Of tblContainerPermissionsRow)
            
            Private columnCP_ID As Global.System.Data.DataColumn
            
            Private columnCP_Container_ID As Global.System.Data.DataColumn
            
            Private columnCP_Permission_ID As Global.System.Data.DataColumn
            
            Private columnCP_Group_ID As Global.System.Data.DataColumn
            
            Private columnCP_Value As Global.System.Data.DataColumn
            
            Public Sub New()
                MyBase.New
                Me.TableName = "tblContainerPermissions"
                Me.BeginInit
                Me.InitClass
                Me.EndInit
            End Sub
            
            Public ReadOnly Property CP_IDColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnCP_ID
                End Get
            End Property
            
            Public ReadOnly Property CP_Container_IDColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnCP_Container_ID
                End Get
            End Property
            
            Public ReadOnly Property CP_Permission_IDColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnCP_Permission_ID
                End Get
            End Property
            
            Public ReadOnly Property CP_Group_IDColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnCP_Group_ID
                End Get
            End Property
            
            Public ReadOnly Property CP_ValueColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnCP_Value
                End Get
            End Property
            
            Default Public ReadOnly Property Item(ByVal index As Integer) As tblContainerPermissionsRow
                Get
                    Return CType(Me.Rows(index),tblContainerPermissionsRow)
                End Get
            End Property
            
            Public Overrides Function Clone() As Global.System.Data.DataTable
                Dim cln As tblContainerPermissionsDataTable = CType(MyBase.Clone,tblContainerPermissionsDataTable)
                cln.InitVars
                Return cln
            End Function
            
            Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
                Return New tblContainerPermissionsDataTable()
            End Function
            
            Friend Sub InitVars()
                Me.columnCP_ID = MyBase.Columns("CP_ID")
                Me.columnCP_Container_ID = MyBase.Columns("CP_Container_ID")
                Me.columnCP_Permission_ID = MyBase.Columns("CP_Permission_ID")
                Me.columnCP_Group_ID = MyBase.Columns("CP_Group_ID")
                Me.columnCP_Value = MyBase.Columns("CP_Value")
            End Sub
            
            Private Sub InitClass()
                Me.columnCP_ID = New Global.System.Data.DataColumn("CP_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnCP_ID)
                Me.columnCP_Container_ID = New Global.System.Data.DataColumn("CP_Container_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnCP_Container_ID)
                Me.columnCP_Permission_ID = New Global.System.Data.DataColumn("CP_Permission_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnCP_Permission_ID)
                Me.columnCP_Group_ID = New Global.System.Data.DataColumn("CP_Group_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnCP_Group_ID)
                Me.columnCP_Value = New Global.System.Data.DataColumn("CP_Value", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnCP_Value)
                Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCP_ID}, true))
                Me.columnCP_ID.AutoIncrement = true
                Me.columnCP_ID.AutoIncrementSeed = -1
                Me.columnCP_ID.AutoIncrementStep = -1
                Me.columnCP_ID.AllowDBNull = false
            End Sub
            
            Public Function NewtblContainerPermissionsRow() As tblContainerPermissionsRow
                Return CType(Me.NewRow,tblContainerPermissionsRow)
            End Function
            
            Public Overloads Sub AddtblContainerPermissionsRow(ByVal row As tblContainerPermissionsRow)
                Me.Rows.Add(row)
            End Sub
            
            Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
                Return New tblContainerPermissionsRow(builder)
            End Function
            
            Protected Overrides Function GetRowType() As Global.System.Type
                Return GetType(tblContainerPermissionsRow)
            End Function
        End Class
        
        Partial Public Class tblContainerPermissionsRow
            Inherits Global.System.Data.DataRow
            
            Private tabletblContainerPermissions As tblContainerPermissionsDataTable
            
            Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
                MyBase.New(rb)
                Me.tabletblContainerPermissions = CType(Me.Table,tblContainerPermissionsDataTable)
            End Sub
            
            Public Property CP_ID() As Long
                Get
                    Return CType(Me(Me.tabletblContainerPermissions.CP_IDColumn),Long)
                End Get
                Set
                    Me(Me.tabletblContainerPermissions.CP_IDColumn) = value
                End Set
            End Property
            
            Public Property CP_Container_ID() As Long
                Get
                    Try 
                        Return CType(Me(Me.tabletblContainerPermissions.CP_Container_IDColumn),Long)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'CP_Container_ID' in table 'tblContainerPermissions' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tabletblContainerPermissions.CP_Container_IDColumn) = value
                End Set
            End Property
            
            Public Property CP_Permission_ID() As Long
                Get
                    Try 
                        Return CType(Me(Me.tabletblContainerPermissions.CP_Permission_IDColumn),Long)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'CP_Permission_ID' in table 'tblContainerPermissions' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tabletblContainerPermissions.CP_Permission_IDColumn) = value
                End Set
            End Property
            
            Public Property CP_Group_ID() As Long
                Get
                    Try 
                        Return CType(Me(Me.tabletblContainerPermissions.CP_Group_IDColumn),Long)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'CP_Group_ID' in table 'tblContainerPermissions' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tabletblContainerPermissions.CP_Group_IDColumn) = value
                End Set
            End Property
            
            Public Property CP_Value() As Boolean
                Get
                    Try 
                        Return CType(Me(Me.tabletblContainerPermissions.CP_ValueColumn),Boolean)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'CP_Value' in table 'tblContainerPermissions' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tabletblContainerPermissions.CP_ValueColumn) = value
                End Set
            End Property
            
            Public Function IsCP_Container_IDNull() As Boolean
                Return Me.IsNull(Me.tabletblContainerPermissions.CP_Container_IDColumn)
            End Function
            
            Public Function IsCP_Permission_IDNull() As Boolean
                Return Me.IsNull(Me.tabletblContainerPermissions.CP_Permission_IDColumn)
            End Function
            
            Public Function IsCP_Group_IDNull() As Boolean
                Return Me.IsNull(Me.tabletblContainerPermissions.CP_Group_IDColumn)
            End Function
            
            Public Function IsCP_ValueNull() As Boolean
                Return Me.IsNull(Me.tabletblContainerPermissions.CP_ValueColumn)
            End Function
            
            Public Sub SetCP_ValueNull()
                Me(Me.tabletblContainerPermissions.CP_ValueColumn) = Global.System.Convert.DBNull
            End Sub
        End Class
    End Class
End Namespace
