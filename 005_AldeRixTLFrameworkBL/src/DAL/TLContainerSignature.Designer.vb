Namespace DAL

    '''<summary>
    '''Typed DataSet over tblContainerSignatures; columns and types as
    '''TLDatabaseVersions.InitContainerSignatures leaves them.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class TLContainerSignature
        Inherits Global.System.Data.DataSet
        
        Private tabletblContainerSignatures As tblContainerSignaturesDataTable
        
        Public Sub New()
            MyBase.New
            Me.DataSetName = "TLContainerSignature"
            Me.tabletblContainerSignatures = New tblContainerSignaturesDataTable()
            MyBase.Tables.Add(Me.tabletblContainerSignatures)
        End Sub
        
        Public ReadOnly Property tblContainerSignatures() As tblContainerSignaturesDataTable
            Get
                Return Me.tabletblContainerSignatures
            End Get
        End Property
        
        Partial Public Class tblContainerSignaturesDataTable
            Inherits Global.System.Data.TypedTableBase(Of tblContainerSignaturesRow)
            
            Private columnContainerSignature_ID As Global.System.Data.DataColumn
            
            Private columnContainerSignature_Comment As Global.System.Data.DataColumn
            
            Private columnContainerSignature_User_ID As Global.System.Data.DataColumn
            
            Private columnContainerSignature_Container_ID As Global.System.Data.DataColumn
            
            Public Sub New()
                MyBase.New
                Me.TableName = "tblContainerSignatures"
                Me.BeginInit
                Me.InitClass
                Me.EndInit
            End Sub
            
            Public ReadOnly Property ContainerSignature_IDColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnContainerSignature_ID
                End Get
            End Property
            
            Public ReadOnly Property ContainerSignature_CommentColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnContainerSignature_Comment
                End Get
            End Property
            
            Public ReadOnly Property ContainerSignature_User_IDColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnContainerSignature_User_ID
                End Get
            End Property
            
            Public ReadOnly Property ContainerSignature_Container_IDColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnContainerSignature_Container_ID
                End Get
            End Property
            
            Default Public ReadOnly Property Item(ByVal index As Integer) As tblContainerSignaturesRow
                Get
                    Return CType(Me.Rows(index),tblContainerSignaturesRow)
                End Get
            End Property
            
            Public Overrides Function Clone() As Global.System.Data.DataTable
                Dim cln As tblContainerSignaturesDataTable = CType(MyBase.Clone,tblContainerSignaturesDataTable)
                cln.InitVars
                Return cln
            End Function
            
            Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
                Return New tblContainerSignaturesDataTable()
            End Function
            
            Friend Sub InitVars()
                Me.columnContainerSignature_ID = MyBase.Columns("ContainerSignature_ID")
                Me.columnContainerSignature_Comment = MyBase.Columns("ContainerSignature_Comment")
                Me.columnContainerSignature_User_ID = MyBase.Columns("ContainerSignature_User_ID")
                Me.columnContainerSignature_Container_ID = MyBase.Columns("ContainerSignature_Container_ID")
            End Sub
            
            Private Sub InitClass()
                Me.columnContainerSignature_ID = New Global.System.Data.DataColumn("ContainerSignature_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnContainerSignature_ID)
                Me.columnContainerSignature_Comment = New Global.System.Data.DataColumn("ContainerSignature_Comment", GetType(String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnContainerSignature_Comment)
                Me.columnContainerSignature_User_ID = New Global.System.Data.DataColumn("ContainerSignature_User_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnContainerSignature_User_ID)
                Me.columnContainerSignature_Container_ID = New Global.System.Data.DataColumn("ContainerSignature_Container_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnContainerSignature_Container_ID)
                Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnContainerSignature_ID}, true))
                Me.columnContainerSignature_ID.AutoIncrement = true
                Me.columnContainerSignature_ID.AutoIncrementSeed = -1
                Me.columnContainerSignature_ID.AutoIncrementStep = -1
                Me.columnContainerSignature_ID.AllowDBNull = false
                Me.columnContainerSignature_User_ID.AllowDBNull = false
                Me.columnContainerSignature_Container_ID.AllowDBNull = false
            End Sub
            
            Public Function NewtblContainerSignaturesRow() As tblContainerSignaturesRow
                Return CType(Me.NewRow,tblContainerSignaturesRow)
            End Function
            
            Public Overloads Sub AddtblContainerSignaturesRow(ByVal row As tblContainerSignaturesRow)
                Me.Rows.Add(row)
            End Sub
            
            Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
                Return New tblContainerSignaturesRow(builder)
            End Function
            
            Protected Overrides Function GetRowType() As Global.System.Type
                Return GetType(tblContainerSignaturesRow)
            End Function
        End Class
        
        Partial Public Class tblContainerSignaturesRow
            Inherits Global.System.Data.DataRow
            
            Private tabletblContainerSignatures As tblContainerSignaturesDataTable
            
            Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
                MyBase.New(rb)
                Me.tabletblContainerSignatures = CType(Me.Table,tblContainerSignaturesDataTable)
            End Sub
            
            Public Property ContainerSignature_ID() As Long
                Get
                    Return CType(Me(Me.tabletblContainerSignatures.ContainerSignature_IDColumn),Long)
                End Get
                Set
                    Me(Me.tabletblContainerSignatures.ContainerSignature_IDColumn) = value
                End Set
            End Property
            
            Public Property ContainerSignature_Comment() As String
                Get
                    Try 
                        Return CType(Me(Me.tabletblContainerSignatures.ContainerSignature_CommentColumn),String)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'ContainerSignature_Comment' in table 'tblContainerSignatures' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tabletblContainerSignatures.ContainerSignature_CommentColumn) = value
                End Set
            End Property
            
            Public Property ContainerSignature_User_ID() As Long
                Get
                    Return CType(Me(Me.tabletblContainerSignatures.ContainerSignature_User_IDColumn),Long)
                End Get
                Set
                    Me(Me.tabletblContainerSignatures.ContainerSignature_User_IDColumn) = value
                End Set
            End Property
            
            Public Property ContainerSignature_Container_ID() As Long
                Get
                    Return CType(Me(Me.tabletblContainerSignatures.ContainerSignature_Container_IDColumn),Long)
                End Get
                Set
                    Me(Me.tabletblContainerSignatures.ContainerSignature_Container_IDColumn) = value
                End Set
            End Property
        End Class
    End Class
End Namespace
