Namespace DAL

    '''<summary>
    '''Typed DataSet over tblCheckItems; columns and types as
    '''TLDatabaseVersions.InitCheckItems leaves them.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class TLCheckItems
        Inherits Global.System.Data.DataSet
        
        Private tabletblCheckItems As tblCheckItemsDataTable
        
        Public Sub New()
            MyBase.New
            Me.DataSetName = "TLCheckItems"
            Me.tabletblCheckItems = New tblCheckItemsDataTable()
            MyBase.Tables.Add(Me.tabletblCheckItems)
        End Sub
        
        Public ReadOnly Property tblCheckItems() As tblCheckItemsDataTable
            Get
                Return Me.tabletblCheckItems
            End Get
        End Property
        
        Partial Public Class tblCheckItemsDataTable
            Inherits Global.System.Data.TypedTableBase(Of tblCheckItemsRow)
            
            Private columnCheckItem_ID As Global.System.Data.DataColumn
            
            Private columnCheckItem_Name As Global.System.Data.DataColumn
            
            Private columnChecklist_ID As Global.System.Data.DataColumn
            
            Private columnCheckItem_Sequence As Global.System.Data.DataColumn
            
            Private columnCheckItem_Mandatory As Global.System.Data.DataColumn
            
            Private columnCheckItem_Owner_User_ID As Global.System.Data.DataColumn
            
            Private columnCheckItem_Signed_User_ID As Global.System.Data.DataColumn
            
            Private columnCheckitem_Checked_Date As Global.System.Data.DataColumn
            
            Public Sub New()
                MyBase.New
                Me.TableName = "tblCheckItems"
                Me.BeginInit
                Me.InitClass
                Me.EndInit
            End Sub
            
            Public ReadOnly Property CheckItem_IDColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnCheckItem_ID
                End Get
            End Property
            
            Public ReadOnly Property CheckItem_NameColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnCheckItem_Name
                End Get
            End Property
            
            Public ReadOnly Property Checklist_IDColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnChecklist_ID
                End Get
            End Property
            
            Public ReadOnly Property CheckItem_SequenceColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnCheckItem_Sequence
                End Get
            End Property
            
            Public ReadOnly Property CheckItem_MandatoryColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnCheckItem_Mandatory
                End Get
            End Property
            
            Public ReadOnly Property CheckItem_Owner_User_IDColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnCheckItem_Owner_User_ID
                End Get
            End Property
            
            Public ReadOnly Property CheckItem_Signed_User_IDColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnCheckItem_Signed_User_ID
                End Get
            End Property
            
            Public ReadOnly Property Checkitem_Checked_DateColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnCheckitem_Checked_Date
                End Get
            End Property
            
            Default Public ReadOnly Property Item(ByVal index As Integer) As tblCheckItemsRow
                Get
                    Return CType(Me.Rows(index),tblCheckItemsRow)
                End Get
            End Property
            
            Public Overrides Function Clone() As Global.System.Data.DataTable
                Dim cln As tblCheckItemsDataTable = CType(MyBase.Clone,tblCheckItemsDataTable)
                cln.InitVars
                Return cln
            End Function
            
            Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
                Return New tblCheckItemsDataTable()
            End Function
            
            Friend Sub InitVars()
                Me.columnCheckItem_ID = MyBase.Columns("CheckItem_ID")
                Me.columnCheckItem_Name = MyBase.Columns("CheckItem_Name")
                Me.columnChecklist_ID = MyBase.Columns("Checklist_ID")
                Me.columnCheckItem_Sequence = MyBase.Columns("CheckItem_Sequence")
                Me.columnCheckItem_Mandatory = MyBase.Columns("CheckItem_Mandatory")
                Me.columnCheckItem_Owner_User_ID = MyBase.Columns("CheckItem_Owner_User_ID")
                Me.columnCheckItem_Signed_User_ID = MyBase.Columns("CheckItem_Signed_User_ID")
                Me.columnCheckitem_Checked_Date = MyBase.Columns("Checkitem_Checked_Date")
            End Sub
            
            Private Sub InitClass()
                Me.columnCheckItem_ID = New Global.System.Data.DataColumn("CheckItem_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnCheckItem_ID)
                Me.columnCheckItem_Name = New Global.System.Data.DataColumn("CheckItem_Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnCheckItem_Name)
                Me.columnChecklist_ID = New Global.System.Data.DataColumn("Checklist_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnChecklist_ID)
                Me.columnCheckItem_Sequence = New Global.System.Data.DataColumn("CheckItem_Sequence", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnCheckItem_Sequence)
                Me.columnCheckItem_Mandatory = New Global.System.Data.DataColumn("CheckItem_Mandatory", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnCheckItem_Mandatory)
                Me.columnCheckItem_Owner_User_ID = New Global.System.Data.DataColumn("CheckItem_Owner_User_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnCheckItem_Owner_User_ID)
                Me.columnCheckItem_Signed_User_ID = New Global.System.Data.DataColumn("CheckItem_Signed_User_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnCheckItem_Signed_User_ID)
                Me.columnCheckitem_Checked_Date = New Global.System.Data.DataColumn("Checkitem_Checked_Date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnCheckitem_Checked_Date)
                Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCheckItem_ID}, true))
                Me.columnCheckItem_ID.AutoIncrement = true
                Me.columnCheckItem_ID.AutoIncrementSeed = -1
                Me.columnCheckItem_ID.AutoIncrementStep = -1
                Me.columnCheckItem_ID.AllowDBNull = false
            End Sub
            
            Public Function NewtblCheckItemsRow() As tblCheckItemsRow
                Return CType(Me.NewRow,tblCheckItemsRow)
            End Function
            
            Public Overloads Sub AddtblCheckItemsRow(ByVal row As tblCheckItemsRow)
                Me.Rows.Add(row)
            End Sub
            
            Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
                Return New tblCheckItemsRow(builder)
            End Function
            
            Protected Overrides Function GetRowType() As Global.System.Type
                Return GetType(tblCheckItemsRow)
            End Function
        End Class
        
        Partial Public Class tblCheckItemsRow
            Inherits Global.System.Data.DataRow
            
            Private tabletblCheckItems As tblCheckItemsDataTable
            
            Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
                MyBase.New(rb)
                Me.tabletblCheckItems = CType(Me.Table,tblCheckItemsDataTable)
            End Sub
            
            Public Property CheckItem_ID() As Long
                Get
                    Return CType(Me(Me.tabletblCheckItems.CheckItem_IDColumn),Long)
                End Get
                Set
                    Me(Me.tabletblCheckItems.CheckItem_IDColumn) = value
                End Set
            End Property
            
            Public Property CheckItem_Name() As String
                Get
                    Try 
                        Return CType(Me(Me.tabletblCheckItems.CheckItem_NameColumn),String)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'CheckItem_Name' in table 'tblCheckItems' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tabletblCheckItems.CheckItem_NameColumn) = value
                End Set
            End Property
            
            Public Property Checklist_ID() As Long
                Get
                    Try 
                        Return CType(Me(Me.tabletblCheckItems.Checklist_IDColumn),Long)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'Checklist_ID' in table 'tblCheckItems' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tabletblCheckItems.Checklist_IDColumn) = value
                End Set
            End Property
            
            Public Property CheckItem_Sequence() As Short
                Get
                    Try 
                        Return CType(Me(Me.tabletblCheckItems.CheckItem_SequenceColumn),Short)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'CheckItem_Sequence' in table 'tblCheckItems' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tabletblCheckItems.CheckItem_SequenceColumn) = value
                End Set
            End Property
            
            Public Property CheckItem_Mandatory() As Short
                Get
                    Try 
                        Return CType(Me(Me.tabletblCheckItems.CheckItem_MandatoryColumn),Short)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'CheckItem_Mandatory' in table 'tblCheckItems' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tabletblCheckItems.CheckItem_MandatoryColumn) = value
                End Set
            End Property
            
            Public Property CheckItem_Owner_User_ID() As Long
                Get
                    Try 
                        Return CType(Me(Me.tabletblCheckItems.CheckItem_Owner_User_IDColumn),Long)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'CheckItem_Owner_User_ID' in table 'tblCheckItems' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tabletblCheckItems.CheckItem_Owner_User_IDColumn) = value
                End Set
            End Property
            
            Public Property CheckItem_Signed_User_ID() As Long
                Get
                    Try 
                        Return CType(Me(Me.tabletblCheckItems.CheckItem_Signed_User_IDColumn),Long)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'CheckItem_Signed_User_ID' in table 'tblCheckItems' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tabletblCheckItems.CheckItem_Signed_User_IDColumn) = value
                End Set
            End Property
            
            Public Property Checkitem_Checked_Date() As Date
                Get
                    Try 
                        Return CType(Me(Me.tabletblCheckItems.Checkitem_Checked_DateColumn),Date)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'Checkitem_Checked_Date' in table 'tblCheckItems' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tabletblCheckItems.Checkitem_Checked_DateColumn) = value
                End Set
            End Property
            
            Public Sub SetCheckitem_Checked_DateNull()
                Me(Me.tabletblCheckItems.Checkitem_Checked_DateColumn) = Global.System.Convert.DBNull
            End Sub
        End Class
    End Class
End Namespace
