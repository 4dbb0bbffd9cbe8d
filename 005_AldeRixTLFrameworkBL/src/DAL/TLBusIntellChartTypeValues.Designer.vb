Namespace DAL

    '''<summary>
    '''Typed DataSet over tblBusIntellChartTypeValues; columns and types as
    '''TLDatabaseVersions.InitBusIntellChartTypeValues leaves them.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class TLBusIntellChartTypeValues
        Inherits Global.System.Data.DataSet
        
        Private tabletblBusIntellChartTypeValues As tblBusIntellChartTypeValuesDataTable
        
        Public Sub New()
            MyBase.New
            Me.DataSetName = "TLBusIntellChartTypeValues"
            Me.tabletblBusIntellChartTypeValues = New tblBusIntellChartTypeValuesDataTable()
            MyBase.Tables.Add(Me.tabletblBusIntellChartTypeValues)
        End Sub
        
        Public ReadOnly Property tblBusIntellChartTypeValues() As tblBusIntellChartTypeValuesDataTable
            Get
                Return Me.tabletblBusIntellChartTypeValues
            End Get
        End Property
        
        Partial Public Class tblBusIntellChartTypeValuesDataTable
            Inherits Global.System.Data.TypedTableBase(Of tblBusIntellChartTypeValuesRow)
            
            Private columnValue_ID As Global.System.Data.DataColumn
            
            Private columnValue_Name As Global.System.Data.DataColumn
            
            Public Sub New()
                MyBase.New
                Me.TableName = "tblBusIntellChartTypeValues"
                Me.BeginInit
                Me.InitClass
                Me.EndInit
            End Sub
            
            Public ReadOnly Property Value_IDColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnValue_ID
                End Get
            End Property
            
            Public ReadOnly Property Value_NameColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnValue_Name
                End Get
            End Property
            
            Default Public ReadOnly Property Item(ByVal index As Integer) As tblBusIntellChartTypeValuesRow
                Get
                    Return CType(Me.Rows(index),tblBusIntellChartTypeValuesRow)
                End Get
            End Property
            
            Public Overrides Function Clone() As Global.System.Data.DataTable
                Dim cln As tblBusIntellChartTypeValuesDataTable = CType(MyBase.Clone,tblBusIntellChartTypeValuesDataTable)
                cln.InitVars
                Return cln
            End Function
            
            Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
                Return New tblBusIntellChartTypeValuesDataTable()
            End Function
            
            Friend Sub InitVars()
                Me.columnValue_ID = MyBase.Columns("Value_ID")
                Me.columnValue_Name = MyBase.Columns("Value_Name")
            End Sub
            
            Private Sub InitClass()
                Me.columnValue_ID = New Global.System.Data.DataColumn("Value_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnValue_ID)
                Me.columnValue_Name = New Global.System.Data.DataColumn("Value_Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnValue_Name)
                Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnValue_ID}, true))
                Me.columnValue_ID.AutoIncrement = true
                Me.columnValue_ID.AutoIncrementSeed = -1
                Me.columnValue_ID.AutoIncrementStep = -1
                Me.columnValue_ID.AllowDBNull = false
                Me.columnValue_Name.AllowDBNull = false
            End Sub
            
            Public Function NewtblBusIntellChartTypeValuesRow() As tblBusIntellChartTypeValuesRow
                Return CType(Me.NewRow,tblBusIntellChartTypeValuesRow)
            End Function
            
            Public Overloads Sub AddtblBusIntellChartTypeValuesRow(ByVal row As tblBusIntellChartTypeValuesRow)
                Me.Rows.Add(row)
            End Sub
            
            Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
                Return New tblBusIntellChartTypeValuesRow(builder)
            End Function
            
            Protected Overrides Function GetRowType() As Global.System.Type
                Return GetType(tblBusIntellChartTypeValuesRow)
            End Function
        End Class
        
        Partial Public Class tblBusIntellChartTypeValuesRow
            Inherits Global.System.Data.DataRow
            
            Private tabletblBusIntellChartTypeValues As tblBusIntellChartTypeValuesDataTable
            
            Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
                MyBase.New(rb)
                Me.tabletblBusIntellChartTypeValues = CType(Me.Table,tblBusIntellChartTypeValuesDataTable)
            End Sub
            
            Public Property Value_ID() As Long
                Get
                    Return CType(Me(Me.tabletblBusIntellChartTypeValues.Value_IDColumn),Long)
                End Get
                Set
                    Me(Me.tabletblBusIntellChartTypeValues.Value_IDColumn) = value
                End Set
            End Property
            
            Public Property Value_Name() As String
                Get
                    Return CType(Me(Me.tabletblBusIntellChartTypeValues.Value_NameColumn),String)
                End Get
                Set
                    Me(Me.tabletblBusIntellChartTypeValues.Value_NameColumn) = value
                End Set
            End Property
        End Class
    End Class
End Namespace
