Namespace DAL

    '''<summary>
    '''Typed DataSet over tblBusIntellChartTypes; columns and types as
    '''TLDatabaseVersions.InitBusIntellChartTypes leaves them.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class TLBusIntellChartTypes
        Inherits Global.System.Data.DataSet
        
        Private tabletblBusIntellChartTypes As tblBusIntellChartTypesDataTable
        
        Public Sub New()
            MyBase.New
            Me.DataSetName = "TLBusIntellChartTypes"
            Me.tabletblBusIntellChartTypes = New tblBusIntellChartTypesDataTable()
            MyBase.Tables.Add(Me.tabletblBusIntellChartTypes)
        End Sub
        
        Public ReadOnly Property tblBusIntellChartTypes() As tblBusIntellChartTypesDataTable
            Get
                Return Me.tabletblBusIntellChartTypes
            End Get
        End Property
        
        Partial Public Class tblBusIntellChartTypesDataTable
            Inherits Global.System.Data.TypedTableBase(Of tblBusIntellChartTypesRow)
            
            Private columnChart_Type_ID As Global.System.Data.DataColumn
            
            Private columnChart_Type_Name As Global.System.Data.DataColumn
            
            Private columnChart_Type_Value_ID As Global.System.Data.DataColumn
            
            Private columnChart_Type_Image_URL As Global.System.Data.DataColumn
            
            Private columnChart_Type_Name_ID As Global.System.Data.DataColumn
            
            Private columnChart_Type_Description As Global.System.Data.DataColumn
            
            Public Sub New()
                MyBase.New
                Me.TableName = "tblBusIntellChartTypes"
                Me.BeginInit
                Me.InitClass
                Me.EndInit
            End Sub
            
            Public ReadOnly Property Chart_Type_IDColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnChart_Type_ID
                End Get
            End Property
            
            Public ReadOnly Property Chart_Type_NameColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnChart_Type_Name
                End Get
            End Property
            
            Public ReadOnly Property Chart_Type_Value_IDColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnChart_Type_Value_ID
                End Get
            End Property
            
            Public ReadOnly Property Chart_Type_Image_URLColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnChart_Type_Image_URL
                End Get
            End Property
            
            Public ReadOnly Property Chart_Type_Name_IDColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnChart_Type_Name_ID
                End Get
            End Property
            
            Public ReadOnly Property Chart_Type_DescriptionColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnChart_Type_Description
                End Get
            End Property
            
            Default Public ReadOnly Property Item(ByVal index As Integer) As tblBusIntellChartTypesRow
                Get
                    Return CType(Me.Rows(index),tblBusIntellChartTypesRow)
                End Get
            End Property
            
            Public Overrides Function Clone() As Global.System.Data.DataTable
                Dim cln As tblBusIntellChartTypesDataTable = CType(MyBase.Clone,tblBusIntellChartTypesDataTable)
                cln.InitVars
                Return cln
            End Function
            
            Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
                Return New tblBusIntellChartTypesDataTable()
            End Function
            
            Friend Sub InitVars()
                Me.columnChart_Type_ID = MyBase.Columns("Chart_Type_ID")
                Me.columnChart_Type_Name = MyBase.Columns("Chart_Type_Name")
                Me.columnChart_Type_Value_ID = MyBase.Columns("Chart_Type_Value_ID")
                Me.columnChart_Type_Image_URL = MyBase.Columns("Chart_Type_Image_URL")
                Me.columnChart_Type_Name_ID = MyBase.Columns("Chart_Type_Name_ID")
                Me.columnChart_Type_Description = MyBase.Columns("Chart_Type_Description")
            End Sub
            
            Private Sub InitClass()
                Me.columnChart_Type_ID = New Global.System.Data.DataColumn("Chart_Type_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnChart_Type_ID)
                Me.columnChart_Type_Name = New Global.System.Data.DataColumn("Chart_Type_Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnChart_Type_Name)
                Me.columnChart_Type_Value_ID = New Global.System.Data.DataColumn("Chart_Type_Value_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnChart_Type_Value_ID)
                Me.columnChart_Type_Image_URL = New Global.System.Data.DataColumn("Chart_Type_Image_URL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnChart_Type_Image_URL)
                Me.columnChart_Type_Name_ID = New Global.System.Data.DataColumn("Chart_Type_Name_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnChart_Type_Name_ID)
                Me.columnChart_Type_Description = New Global.System.Data.DataColumn("Chart_Type_Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnChart_Type_Description)
                Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnChart_Type_ID}, true))
                Me.columnChart_Type_ID.AutoIncrement = true
                Me.columnChart_Type_ID.AutoIncrementSeed = -1
                Me.columnChart_Type_ID.AutoIncrementStep = -1
                Me.columnChart_Type_ID.AllowDBNull = false
                Me.columnChart_Type_Name.AllowDBNull = false
                Me.columnChart_Type_Value_ID.AllowDBNull = false
                Me.columnChart_Type_Image_URL.AllowDBNull = false
                Me.columnChart_Type_Name_ID.AllowDBNull = false
            End Sub
            
            Public Function NewtblBusIntellChartTypesRow() As tblBusIntellChartTypesRow
                Return CType(Me.NewRow,tblBusIntellChartTypesRow)
            End Function
            
            Public Overloads Sub AddtblBusIntellChartTypesRow(ByVal row As tblBusIntellChartTypesRow)
                Me.Rows.Add(row)
            End Sub
            
            Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
                Return New tblBusIntellChartTypesRow(builder)
            End Function
            
            Protected Overrides Function GetRowType() As Global.System.Type
                Return GetType(tblBusIntellChartTypesRow)
            End Function
        End Class
        
        Partial Public Class tblBusIntellChartTypesRow
            Inherits Global.System.Data.DataRow
            
            Private tabletblBusIntellChartTypes As tblBusIntellChartTypesDataTable
            
            Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
                MyBase.New(rb)
                Me.tabletblBusIntellChartTypes = CType(Me.Table,tblBusIntellChartTypesDataTable)
            End Sub
            
            Public Property Chart_Type_ID() As Long
                Get
                    Return CType(Me(Me.tabletblBusIntellChartTypes.Chart_Type_IDColumn),Long)
                End Get
                Set
                    Me(Me.tabletblBusIntellChartTypes.Chart_Type_IDColumn) = value
                End Set
            End Property
            
            Public Property Chart_Type_Name() As String
                Get
                    Return CType(Me(Me.tabletblBusIntellChartTypes.Chart_Type_NameColumn),String)
                End Get
                Set
                    Me(Me.tabletblBusIntellChartTypes.Chart_Type_NameColumn) = value
                End Set
            End Property
            
            Public Property Chart_Type_Value_ID() As Long
                Get
                    Return CType(Me(Me.tabletblBusIntellChartTypes.Chart_Type_Value_IDColumn),Long)
                End Get
                Set
                    Me(Me.tabletblBusIntellChartTypes.Chart_Type_Value_IDColumn) = value
                End Set
            End Property
            
            Public Property Chart_Type_Image_URL() As String
                Get
                    Return CType(Me(Me.tabletblBusIntellChartTypes.Chart_Type_Image_URLColumn),String)
                End Get
                Set
                    Me(Me.tabletblBusIntellChartTypes.Chart_Type_Image_URLColumn) = value
                End Set
            End Property
            
            Public Property Chart_Type_Name_ID() As Long
                Get
                    Return CType(Me(Me.tabletblBusIntellChartTypes.Chart_Type_Name_IDColumn),Long)
                End Get
                Set
                    Me(Me.tabletblBusIntellChartTypes.Chart_Type_Name_IDColumn) = value
                End Set
            End Property
            
            Public Property Chart_Type_Description() As String
                Get
                    Try 
                        Return CType(Me(Me.tabletblBusIntellChartTypes.Chart_Type_DescriptionColumn),String)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'Chart_Type_Description' in table 'tblBusIntellChartTypes' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tabletblBusIntellChartTypes.Chart_Type_DescriptionColumn) = value
                End Set
            End Property
        End Class
    End Class
End Namespace
