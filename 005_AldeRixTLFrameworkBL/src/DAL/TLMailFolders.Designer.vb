Namespace DAL

    '''<summary>
    '''Typed DataSet over tblMailFolders; columns and types as
    '''TLDatabaseVersions.InitMailFolders leaves them.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class TLMailFolders
        Inherits Global.System.Data.DataSet
        
        Private tabletblMailFolders As tblMailFoldersDataTable
        
        Public Sub New()
            MyBase.New
            Me.DataSetName = "TLMailFolders"
            Me.tabletblMailFolders = New tblMailFoldersDataTable()
            MyBase.Tables.Add(Me.tabletblMailFolders)
        End Sub
        
        Public ReadOnly Property tblMailFolders() As tblMailFoldersDataTable
            Get
                Return Me.tabletblMailFolders
            End Get
        End Property
        
        Partial Public Class tblMailFoldersDataTable
            Inherits Global.System.Data.TypedTableBase(Of tblMailFoldersRow)
            
            Private columnFolder_ID As Global.System.Data.DataColumn
            
            Private columnFolder_Name As Global.System.Data.DataColumn
            
            Private columnFolder_Parent_ID As Global.System.Data.DataColumn
            
            Private columnFolder_Owner_User_ID As Global.System.Data.DataColumn
            
            Private columnFolder_Workshop_ID As Global.System.Data.DataColumn
            
            Public Sub New()
                MyBase.New
                Me.TableName = "tblMailFolders"
                Me.BeginInit
                Me.InitClass
                Me.EndInit
            End Sub
            
            Public ReadOnly Property Folder_IDColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnFolder_ID
                End Get
            End Property
            
            Public ReadOnly Property Folder_NameColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnFolder_Name
                End Get
            End Property
            
            Public ReadOnly Property Folder_Parent_IDColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnFolder_Parent_ID
                End Get
            End Property
            
            Public ReadOnly Property Folder_Owner_User_IDColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnFolder_Owner_User_ID
                End Get
            End Property
            
            Public ReadOnly Property Folder_Workshop_IDColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnFolder_Workshop_ID
                End Get
            End Property
            
            Default Public ReadOnly Property Item(ByVal index As Integer) As tblMailFoldersRow
                Get
                    Return CType(Me.Rows(index),tblMailFoldersRow)
                End Get
            End Property
            
            Public Overrides Function Clone() As Global.System.Data.DataTable
                Dim cln As tblMailFoldersDataTable = CType(MyBase.Clone,tblMailFoldersDataTable)
                cln.InitVars
                Return cln
            End Function
            
            Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
                Return New tblMailFoldersDataTable()
            End Function
            
            Friend Sub InitVars()
                Me.columnFolder_ID = MyBase.Columns("Folder_ID")
                Me.columnFolder_Name = MyBase.Columns("Folder_Name")
                Me.columnFolder_Parent_ID = MyBase.Columns("Folder_Parent_ID")
                Me.columnFolder_Owner_User_ID = MyBase.Columns("Folder_Owner_User_ID")
                Me.columnFolder_Workshop_ID = MyBase.Columns("Folder_Workshop_ID")
            End Sub
            
            Private Sub InitClass()
                Me.columnFolder_ID = New Global.System.Data.DataColumn("Folder_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnFolder_ID)
                Me.columnFolder_Name = New Global.System.Data.DataColumn("Folder_Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnFolder_Name)
                Me.columnFolder_Parent_ID = New Global.System.Data.DataColumn("Folder_Parent_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnFolder_Parent_ID)
                Me.columnFolder_Owner_User_ID = New Global.System.Data.DataColumn("Folder_Owner_User_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnFolder_Owner_User_ID)
                Me.columnFolder_Workshop_ID = New Global.System.Data.DataColumn("Folder_Workshop_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnFolder_Workshop_ID)
                Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnFolder_ID}, true))
                Me.columnFolder_ID.AutoIncrement = true
                Me.columnFolder_ID.AutoIncrementSeed = -1
                Me.columnFolder_ID.AutoIncrementStep = -1
                Me.columnFolder_ID.AllowDBNull = false
                Me.columnFolder_Name.AllowDBNull = false
            End Sub
            
            Public Function NewtblMailFoldersRow() As tblMailFoldersRow
                Return CType(Me.NewRow,tblMailFoldersRow)
            End Function
            
            Public Overloads Sub AddtblMailFoldersRow(ByVal row As tblMailFoldersRow)
                Me.Rows.Add(row)
            End Sub
            
            Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
                Return New tblMailFoldersRow(builder)
            End Function
            
            Protected Overrides Function GetRowType() As Global.System.Type
                Return GetType(tblMailFoldersRow)
            End Function
        End Class
        
        Partial Public Class tblMailFoldersRow
            Inherits Global.System.Data.DataRow
            
            Private tabletblMailFolders As tblMailFoldersDataTable
            
            Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
                MyBase.New(rb)
                Me.tabletblMailFolders = CType(Me.Table,tblMailFoldersDataTable)
            End Sub
            
            Public Property Folder_ID() As Long
                Get
                    Return CType(Me(Me.tabletblMailFolders.Folder_IDColumn),Long)
                End Get
                Set
                    Me(Me.tabletblMailFolders.Folder_IDColumn) = value
                End Set
            End Property
            
            Public Property Folder_Name() As String
                Get
                    Return CType(Me(Me.tabletblMailFolders.Folder_NameColumn),String)
                End Get
                Set
                    Me(Me.tabletblMailFolders.Folder_NameColumn) = value
                End Set
            End Property
            
            Public Property Folder_Parent_ID() As Long
                Get
                    Try 
                        Return CType(Me(Me.tabletblMailFolders.Folder_Parent_IDColumn),Long)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'Folder_Parent_ID' in table 'tblMailFolders' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tabletblMailFolders.Folder_Parent_IDColumn) = value
                End Set
            End Property
            
            Public Property Folder_Owner_User_ID() As Long
                Get
                    Try 
                        Return CType(Me(Me.tabletblMailFolders.Folder_Owner_User_IDColumn),Long)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'Folder_Owner_User_ID' in table 'tblMailFolders' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tabletblMailFolders.Folder_Owner_User_IDColumn) = value
                End Set
            End Property
            
            Public Property Folder_Workshop_ID() As Long
                Get
                    Try 
                        Return CType(Me(Me.tabletblMailFolders.Folder_Workshop_IDColumn),Long)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'Folder_Workshop_ID' in table 'tblMailFolders' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tabletblMailFolders.Folder_Workshop_IDColumn) = value
                End Set
            End Property
        End Class
    End Class
End Namespace
