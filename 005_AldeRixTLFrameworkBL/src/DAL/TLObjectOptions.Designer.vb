Namespace DAL

    '''<summary>
    '''Typed DataSet over tblObjectOptions; columns and types as
    '''TLDatabaseVersions.InitObjectOptions leaves them.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class TLObjectOptions
        Inherits Global.System.Data.DataSet
        
        Private tabletblObjectOptions As tblObjectOptionsDataTable
        
        Public Sub New()
            MyBase.New
            Me.DataSetName = "TLObjectOptions"
            Me.tabletblObjectOptions = New tblObjectOptionsDataTable()
            MyBase.Tables.Add(Me.tabletblObjectOptions)
        End Sub
        
        Public ReadOnly Property tblObjectOptions() As tblObjectOptionsDataTable
            Get
                Return Me.tabletblObjectOptions
            End Get
        End Property
        
        Partial Public Class tblObjectOptionsDataTable
            Inherits Global.System.Data.TypedTableBase(Of tblObjectOptionsRow)
            
            Private columnOption_ID As Global.System.Data.DataColumn
            
            Private columnOption_Object_ID As Global.System.Data.DataColumn
            
            Private columnOption_Name As Global.System.Data.DataColumn
            
            Private columnOption_Value As Global.System.Data.DataColumn
            
            Private columnOption_Page_Name As Global.System.Data.DataColumn
            
            Private columnOption_BinValue As Global.System.Data.DataColumn
            
            Public Sub New()
                MyBase.New
                Me.TableName = "tblObjectOptions"
                Me.BeginInit
                Me.InitClass
                Me.EndInit
            End Sub
            
            Public ReadOnly Property Option_IDColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnOption_ID
                End Get
            End Property
            
            Public ReadOnly Property Option_Object_IDColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnOption_Object_ID
                End Get
            End Property
            
            Public ReadOnly Property Option_NameColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnOption_Name
                End Get
            End Property
            
            Public ReadOnly Property Option_ValueColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnOption_Value
                End Get
            End Property
            
            Public ReadOnly Property Option_Page_NameColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnOption_Page_Name
                End Get
            End Property
            
            Public ReadOnly Property Option_BinValueColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnOption_BinValue
                End Get
            End Property
            
            Default Public ReadOnly Property Item(ByVal index As Integer) As tblObjectOptionsRow
                Get
                    Return CType(Me.Rows(index),tblObjectOptionsRow)
                End Get
            End Property
            
            Public Overrides Function Clone() As Global.System.Data.DataTable
                Dim cln As tblObjectOptionsDataTable = CType(MyBase.Clone,tblObjectOptionsDataTable)
                cln.InitVars
                Return cln
            End Function
            
            Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
                Return New tblObjectOptionsDataTable()
            End Function
            
            Friend Sub InitVars()
                Me.columnOption_ID = MyBase.Columns("Option_ID")
                Me.columnOption_Object_ID = MyBase.Columns("Option_Object_ID")
                Me.columnOption_Name = MyBase.Columns("Option_Name")
                Me.columnOption_Value = MyBase.Columns("Option_Value")
                Me.columnOption_Page_Name = MyBase.Columns("Option_Page_Name")
                Me.columnOption_BinValue = MyBase.Columns("Option_BinValue")
            End Sub
            
            Private Sub InitClass()
                Me.columnOption_ID = New Global.System.Data.DataColumn("Option_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnOption_ID)
                Me.columnOption_Object_ID = New Global.System.Data.DataColumn("Option_Object_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnOption_Object_ID)
                Me.columnOption_Name = New Global.System.Data.DataColumn("Option_Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnOption_Name)
                Me.columnOption_Value = New Global.System.Data.DataColumn("Option_Value", GetType(String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnOption_Value)
                Me.columnOption_Page_Name = New Global.System.Data.DataColumn("Option_Page_Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnOption_Page_Name)
                Me.columnOption_BinValue = New Global.System.Data.DataColumn("Option_BinValue", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnOption_BinValue)
                Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnOption_ID}, true))
                Me.columnOption_ID.AutoIncrement = true
                Me.columnOption_ID.AutoIncrementSeed = -1
                Me.columnOption_ID.AutoIncrementStep = -1
                Me.columnOption_ID.AllowDBNull = false
                Me.columnOption_Object_ID.AllowDBNull = false
                Me.columnOption_Name.AllowDBNull = false
                Me.columnOption_Value.AllowDBNull = false
            End Sub
            
            Public Function NewtblObjectOptionsRow() As tblObjectOptionsRow
                Return CType(Me.NewRow,tblObjectOptionsRow)
            End Function
            
            Public Overloads Sub AddtblObjectOptionsRow(ByVal row As tblObjectOptionsRow)
                Me.Rows.Add(row)
            End Sub
            
            Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
                Return New tblObjectOptionsRow(builder)
            End Function
            
            Protected Overrides Function GetRowType() As Global.System.Type
                Return GetType(tblObjectOptionsRow)
            End Function
        End Class
        
        Partial Public Class tblObjectOptionsRow
            Inherits Global.System.Data.DataRow
            
            Private tabletblObjectOptions As tblObjectOptionsDataTable
            
            Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
                MyBase.New(rb)
                Me.tabletblObjectOptions = CType(Me.Table,tblObjectOptionsDataTable)
            End Sub
            
            Public Property Option_ID() As Long
                Get
                    Return CType(Me(Me.tabletblObjectOptions.Option_IDColumn),Long)
                End Get
                Set
                    Me(Me.tabletblObjectOptions.Option_IDColumn) = value
                End Set
            End Property
            
            Public Property Option_Object_ID() As Long
                Get
                    Return CType(Me(Me.tabletblObjectOptions.Option_Object_IDColumn),Long)
                End Get
                Set
                    Me(Me.tabletblObjectOptions.Option_Object_IDColumn) = value
                End Set
            End Property
            
            Public Property Option_Name() As String
                Get
                    Return CType(Me(Me.tabletblObjectOptions.Option_NameColumn),String)
                End Get
                Set
                    Me(Me.tabletblObjectOptions.Option_NameColumn) = value
                End Set
            End Property
            
            Public Property Option_Value() As String
                Get
                    Return CType(Me(Me.tabletblObjectOptions.Option_ValueColumn),String)
                End Get
                Set
                    Me(Me.tabletblObjectOptions.Option_ValueColumn) = value
                End Set
            End Property
            
            Public Property Option_Page_Name() As String
                Get
                    Try 
                        Return CType(Me(Me.tabletblObjectOptions.Option_Page_NameColumn),String)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'Option_Page_Name' in table 'tblObjectOptions' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tabletblObjectOptions.Option_Page_NameColumn) = value
                End Set
            End Property
            
            Public Property Option_BinValue() As Byte()
                Get
                    Try 
                        Return CType(Me(Me.tabletblObjectOptions.Option_BinValueColumn),Byte())
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'Option_BinValue' in table 'tblObjectOptions' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tabletblObjectOptions.Option_BinValueColumn) = value
                End Set
            End Property
            
            Public Function IsOption_Page_NameNull() As Boolean
                Return Me.IsNull(Me.tabletblObjectOptions.Option_Page_NameColumn)
            End Function
        End Class
    End Class
End Namespace
