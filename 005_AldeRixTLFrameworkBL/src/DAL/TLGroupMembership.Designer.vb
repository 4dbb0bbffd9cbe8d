Namespace DAL

    '''<summary>
    '''Typed DataSet over tblGroupMembership; columns and types as
    '''TLDatabaseVersions.InitGroupMembership leaves them.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class TLGroupMembership
        Inherits Global.System.Data.DataSet
        
        Private tabletblGroupMembership As tblGroupMembershipDataTable
        
        Public Sub New()
            MyBase.New
            Me.DataSetName = "TLGroupMembership"
            Me.tabletblGroupMembership = New tblGroupMembershipDataTable()
            MyBase.Tables.Add(Me.tabletblGroupMembership)
        End Sub
        
        Public ReadOnly Property tblGroupMembership() As tblGroupMembershipDataTable
            Get
                Return Me.tabletblGroupMembership
            End Get
        End Property
        
        Partial Public Class tblGroupMembershipDataTable
            Inherits Global.System.Data.TypedTableBase(Of tblGroupMembershipRow)
            
            Private columnGroup_ID As Global.System.Data.DataColumn
            
            Private columnUser_ID As Global.System.Data.DataColumn
            
            Public Sub New()
                MyBase.New
                Me.TableName = "tblGroupMembership"
                Me.BeginInit
                Me.InitClass
                Me.EndInit
            End Sub
            
            Public ReadOnly Property Group_IDColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnGroup_ID
                End Get
            End Property
            
            Public ReadOnly Property User_IDColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnUser_ID
                End Get
            End Property
            
            Default Public ReadOnly Property Item(ByVal index As Integer) As tblGroupMembershipRow
                Get
                    Return CType(Me.Rows(index),tblGroupMembershipRow)
                End Get
            End Property
            
            Public Overrides Function Clone() As Global.System.Data.DataTable
                Dim cln As tblGroupMembershipDataTable = CType(MyBase.Clone,tblGroupMembershipDataTable)
                cln.InitVars
                Return cln
            End Function
            
            Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
                Return New tblGroupMembershipDataTable()
            End Function
            
            Friend Sub InitVars()
                Me.columnGroup_ID = MyBase.Columns("Group_ID")
                Me.columnUser_ID = MyBase.Columns("User_ID")
            End Sub
            
            Private Sub InitClass()
                Me.columnGroup_ID = New Global.System.Data.DataColumn("Group_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnGroup_ID)
                Me.columnUser_ID = New Global.System.Data.DataColumn("User_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnUser_ID)
                Me.columnGroup_ID.AllowDBNull = false
                Me.columnUser_ID.AllowDBNull = false
            End Sub
            
            Public Function NewtblGroupMembershipRow() As tblGroupMembershipRow
                Return CType(Me.NewRow,tblGroupMembershipRow)
            End Function
            
            Public Overloads Sub AddtblGroupMembershipRow(ByVal row As tblGroupMembershipRow)
                Me.Rows.Add(row)
            End Sub
            
            Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
                Return New tblGroupMembershipRow(builder)
            End Function
            
            Protected Overrides Function GetRowType() As Global.System.Type
                Return GetType(tblGroupMembershipRow)
            End Function
        End Class
        
        Partial Public Class tblGroupMembershipRow
            Inherits Global.System.Data.DataRow
            
            Private tabletblGroupMembership As tblGroupMembershipDataTable
            
            Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
                MyBase.New(rb)
                Me.tabletblGroupMembership = CType(Me.Table,tblGroupMembershipDataTable)
            End Sub
            
            Public Property Group_ID() As Long
                Get
                    Return CType(Me(Me.tabletblGroupMembership.Group_IDColumn),Long)
                End Get
                Set
                    Me(Me.tabletblGroupMembership.Group_IDColumn) = value
                End Set
            End Property
            
            Public Property User_ID() As Long
                Get
                    Return CType(Me(Me.tabletblGroupMembership.User_IDColumn),Long)
                End Get
                Set
                    Me(Me.tabletblGroupMembership.User_IDColumn) = value
                End Set
            End Property
        End Class
    End Class
End Namespace
