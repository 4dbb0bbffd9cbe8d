Namespace DAL

    '''<summary>
    '''Typed DataSet over tblGroupPermission; columns and types as
    '''TLDatabaseVersions.InitGroupPermission leaves them.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class TLGroupPermission
        Inherits Global.System.Data.DataSet
        
        Private tabletblGroupPermission As tblGroupPermissionDataTable
        
        Public Sub New()
            MyBase.New
            Me.DataSetName = "TLGroupPermission"
            Me.tabletblGroupPermission = New tblGroupPermissionDataTable()
            MyBase.Tables.Add(Me.tabletblGroupPermission)
        End Sub
        
        Public ReadOnly Property tblGroupPermission() As tblGroupPermissionDataTable
            Get
                Return Me.tabletblGroupPermission
            End Get
        End Property
        
        Partial Public Class tblGroupPermissionDataTable
            Inherits Global.System.Data.TypedTableBase(Of tblGroupPermissionRow)
            
            Private columnGroup_ID As Global.System.Data.DataColumn
            
            Private columnPermission_ID As Global.System.Data.DataColumn
            
            Public Sub New()
                MyBase.New
                Me.TableName = "tblGroupPermission"
                Me.BeginInit
                Me.InitClass
                Me.EndInit
            End Sub
            
            Public ReadOnly Property Group_IDColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnGroup_ID
                End Get
            End Property
            
            Public ReadOnly Property Permission_IDColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnPermission_ID
                End Get
            End Property
            
            Default Public ReadOnly Property Item(ByVal index As Integer) As tblGroupPermissionRow
                Get
                    Return CType(Me.Rows(index),tblGroupPermissionRow)
                End Get
            End Property
            
            Public Overrides Function Clone() As Global.System.Data.DataTable
                Dim cln As tblGroupPermissionDataTable = CType(MyBase.Clone,tblGroupPermissionDataTable)
                cln.InitVars
                Return cln
            End Function
            
            Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
                Return New tblGroupPermissionDataTable()
            End Function
            
            Friend Sub InitVars()
                Me.columnGroup_ID = MyBase.Columns("Group_ID")
                Me.columnPermission_ID = MyBase.Columns("Permission_ID")
            End Sub
            
            Private Sub InitClass()
                Me.columnGroup_ID = New Global.System.Data.DataColumn("Group_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnGroup_ID)
                Me.columnPermission_ID = New Global.System.Data.DataColumn("Permission_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnPermission_ID)
                Me.columnGroup_ID.AllowDBNull = false
                Me.columnPermission_ID.AllowDBNull = false
            End Sub
            
            Public Function NewtblGroupPermissionRow() As tblGroupPermissionRow
                Return CType(Me.NewRow,tblGroupPermissionRow)
            End Function
            
            Public Overloads Sub AddtblGroupPermissionRow(ByVal row As tblGroupPermissionRow)
                Me.Rows.Add(row)
            End Sub
            
            Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
                Return New tblGroupPermissionRow(builder)
            End Function
            
            Protected Overrides Function GetRowType() As Global.System.Type
                Return GetType(tblGroupPermissionRow)
            End Function
        End Class
        
        Partial Public Class tblGroupPermissionRow
            Inherits Global.System.Data.DataRow
            
            Private tabletblGroupPermission As tblGroupPermissionDataTable
            
            Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
                MyBase.New(rb)
                Me.tabletblGroupPermission = CType(Me.Table,tblGroupPermissionDataTable)
            End Sub
            
            Public Property Group_ID() As Long
                Get
                    Return CType(Me(Me.tabletblGroupPermission.Group_IDColumn),Long)
                End Get
                Set
                    Me(Me.tabletblGroupPermission.Group_IDColumn) = value
                End Set
            End Property
            
            Public Property Permission_ID() As Long
                Get
                    Return CType(Me(Me.tabletblGroupPermission.Permission_IDColumn),Long)
                End Get
                Set
                    Me(Me.tabletblGroupPermission.Permission_IDColumn) = value
                End Set
            End Property
        End Class
    End Class
End Namespace
