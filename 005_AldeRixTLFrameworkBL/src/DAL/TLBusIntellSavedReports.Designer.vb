Namespace DAL

    '''<summary>
    '''Typed DataSet over tblBusIntellSavedReports; columns and types as
    '''TLDatabaseVersions.InitBusIntellSavedReports leaves them.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class TLBusIntellSavedReports
        Inherits Global.System.Data.DataSet
        
        Private tabletblBusIntellSavedReports As tblBusIntellSavedReportsDataTable
        
        Public Sub New()
            MyBase.New
            Me.DataSetName = "TLBusIntellSavedReports"
            Me.tabletblBusIntellSavedReports = New tblBusIntellSavedReportsDataTable()
            MyBase.Tables.Add(Me.tabletblBusIntellSavedReports)
        End Sub
        
        Public ReadOnly Property tblBusIntellSavedReports() As tblBusIntellSavedReportsDataTable
            Get
                Return Me.tabletblBusIntellSavedReports
            End Get
        End Property
        
        Partial Public Class tblBusIntellSavedReportsDataTable
            Inherits Global.System.Data.TypedTableBase(Of tblBusIntellSavedReportsRow)
            
            Private columnReport_ID As Global.System.Data.DataColumn
            
            Private columnReport_Name As Global.System.Data.DataColumn
            
            Private columnReport_Creation_Date As Global.System.Data.DataColumn
            
            Private columnReport_Last_Accessed_Date As Global.System.Data.DataColumn
            
            Private columnReport_Owner_ID As Global.System.Data.DataColumn
            
            Private columnPlugin_ID As Global.System.Data.DataColumn
            
            Private columnSQL_Statement As Global.System.Data.DataColumn
            
            Private columnReport_Date_Range_All As Global.System.Data.DataColumn
            
            Private columnReport_Date_Range_Start As Global.System.Data.DataColumn
            
            Private columnReport_Date_Range_End As Global.System.Data.DataColumn
            
            Private columnReport_Chart_Type As Global.System.Data.DataColumn
            
            Private columnReport_Top_Title_Visible As Global.System.Data.DataColumn
            
            Private columnReport_Top_Title As Global.System.Data.DataColumn
            
            Private columnReport_Top_Title_Alignment As Global.System.Data.DataColumn
            
            Private columnReport_Bottom_Title_Visible As Global.System.Data.DataColumn
            
            Private columnReport_Bottom_Title As Global.System.Data.DataColumn
            
            Private columnReport_Bottom_Title_Alignment As Global.System.Data.DataColumn
            
            Private columnReport_Left_Title_Visible As Global.System.Data.DataColumn
            
            Private columnReport_Left_Title As Global.System.Data.DataColumn
            
            Private columnReport_Left_Title_Alignment As Global.System.Data.DataColumn
            
            Private columnReport_Right_Title_Visible As Global.System.Data.DataColumn
            
            Private columnReport_Right_Title As Global.System.Data.DataColumn
            
            Private columnReport_Right_Title_Alignment As Global.System.Data.DataColumn
            
            Private columnReport_XAxis_Visible As Global.System.Data.DataColumn
            
            Private columnReport_XAxis_MinorLines_Visible As Global.System.Data.DataColumn
            
            Private columnReport_XAxis_MajorLines_Visible As Global.System.Data.DataColumn
            
            Private columnReport_YAxis_Visible As Global.System.Data.DataColumn
            
            Private columnReport_YAxis_MinorLines_Visible As Global.System.Data.DataColumn
            
            Private columnReport_YAxis_MajorLines_Visible As Global.System.Data.DataColumn
            
            Private columnReport_ZAxis_Visible As Global.System.Data.DataColumn
            
            Private columnReport_ZAxis_MinorLines_Visible As Global.System.Data.DataColumn
            
            Private columnReport_ZAxis_MajorLines_Visible As Global.System.Data.DataColumn
            
            Private columnReport_Legend_Visible As Global.System.Data.DataColumn
            
            Private columnReport_Legend_Location As Global.System.Data.DataColumn
            
            Private columnReport_Aggregate_Function As Global.System.Data.DataColumn
            
            Private columnWorkshop_ID As Global.System.Data.DataColumn
            
            Public Sub New()
                MyBase.New
                Me.TableName = "tblBusIntellSavedReports"
                Me.BeginInit
                Me.InitClass
                Me.EndInit
            End Sub
            
            Public ReadOnly Property Report_IDColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnReport_ID
                End Get
            End Property
            
            Public ReadOnly Property Report_NameColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnReport_Name
                End Get
            End Property
            
            Public ReadOnly Property Report_Creation_DateColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnReport_Creation_Date
                End Get
            End Property
            
            Public ReadOnly Property Report_Last_Accessed_DateColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnReport_Last_Accessed_Date
                End Get
            End Property
            
            Public ReadOnly Property Report_Owner_IDColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnReport_Owner_ID
                End Get
            End Property
            
            Public ReadOnly Property Plugin_IDColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnPlugin_ID
                End Get
            End Property
            
            Public ReadOnly Property SQL_StatementColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnSQL_Statement
                End Get
            End Property
            
            Public ReadOnly Property Report_Date_Range_AllColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnReport_Date_Range_All
                End Get
            End Property
            
            Public ReadOnly Property Report_Date_Range_StartColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnReport_Date_Range_Start
                End Get
            End Property
            
            Public ReadOnly Property Report_Date_Range_EndColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnReport_Date_Range_End
                End Get
            End Property
            
            Public ReadOnly Property Report_Chart_TypeColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnReport_Chart_Type
                End Get
            End Property
            
            Public ReadOnly Property Report_Top_Title_VisibleColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnReport_Top_Title_Visible
                End Get
            End Property
            
            Public ReadOnly Property Report_Top_TitleColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnReport_Top_Title
                End Get
            End Property
            
            Public ReadOnly Property Report_Top_Title_AlignmentColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnReport_Top_Title_Alignment
                End Get
            End Property
            
            Public ReadOnly Property Report_Bottom_Title_VisibleColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnReport_Bottom_Title_Visible
                End Get
            End Property
            
            Public ReadOnly Property Report_Bottom_TitleColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnReport_Bottom_Title
                End Get
            End Property
            
            Public ReadOnly Property Report_Bottom_Title_AlignmentColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnReport_Bottom_Title_Alignment
                End Get
            End Property
            
            Public ReadOnly Property Report_Left_Title_VisibleColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnReport_Left_Title_Visible
                End Get
            End Property
            
            Public ReadOnly Property Report_Left_TitleColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnReport_Left_Title
                End Get
            End Property
            
            Public ReadOnly Property Report_Left_Title_AlignmentColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnReport_Left_Title_Alignment
                End Get
            End Property
            
            Public ReadOnly Property Report_Right_Title_VisibleColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnReport_Right_Title_Visible
                End Get
            End Property
            
            Public ReadOnly Property Report_Right_TitleColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnReport_Right_Title
                End Get
            End Property
            
            Public ReadOnly Property Report_Right_Title_AlignmentColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnReport_Right_Title_Alignment
                End Get
            End Property
            
            Public ReadOnly Property Report_XAxis_VisibleColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnReport_XAxis_Visible
                End Get
            End Property
            
            Public ReadOnly Property Report_XAxis_MinorLines_VisibleColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnReport_XAxis_MinorLines_Visible
                End Get
            End Property
            
            Public ReadOnly Property Report_XAxis_MajorLines_VisibleColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnReport_XAxis_MajorLines_Visible
                End Get
            End Property
            
            Public ReadOnly Property Report_YAxis_VisibleColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnReport_YAxis_Visible
                End Get
            End Property
            
            Public ReadOnly Property Report_YAxis_MinorLines_VisibleColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnReport_YAxis_MinorLines_Visible
                End Get
            End Property
            
            Public ReadOnly Property Report_YAxis_MajorLines_VisibleColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnReport_YAxis_MajorLines_Visible
                End Get
            End Property
            
            Public ReadOnly Property Report_ZAxis_VisibleColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnReport_ZAxis_Visible
                End Get
            End Property
            
            Public ReadOnly Property Report_ZAxis_MinorLines_VisibleColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnReport_ZAxis_MinorLines_Visible
                End Get
            End Property
            
            Public ReadOnly Property Report_ZAxis_MajorLines_VisibleColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnReport_ZAxis_MajorLines_Visible
                End Get
            End Property
            
            Public ReadOnly Property Report_Legend_VisibleColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnReport_Legend_Visible
                End Get
            End Property
            
            Public ReadOnly Property Report_Legend_LocationColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnReport_Legend_Location
                End Get
            End Property
            
            Public ReadOnly Property Report_Aggregate_FunctionColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnReport_Aggregate_Function
                End Get
            End Property
            
            Public ReadOnly Property Workshop_IDColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnWorkshop_ID
                End Get
            End Property
            
            Default Public ReadOnly Property Item(ByVal index As Integer) As tblBusIntellSavedReportsRow
                Get
                    Return CType(Me.Rows(index),tblBusIntellSavedReportsRow)
                End Get
            End Property
            
            Public Overrides Function Clone() As Global.System.Data.DataTable
                Dim cln As tblBusIntellSavedReportsDataTable = CType(MyBase.Clone,tblBusIntellSavedReportsDataTable)
                cln.InitVars
                Return cln
            End Function
            
            Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
                Return New tblBusIntellSavedReportsDataTable()
            End Function
            
            Friend Sub InitVars()
                Me.columnReport_ID = MyBase.Columns("Report_ID")
                Me.columnReport_Name = MyBase.Columns("Report_Name")
                Me.columnReport_Creation_Date = MyBase.Columns("Report_Creation_Date")
                Me.columnReport_Last_Accessed_Date = MyBase.Columns("Report_Last_Accessed_Date")
                Me.columnReport_Owner_ID = MyBase.Columns("Report_Owner_ID")
                Me.columnPlugin_ID = MyBase.Columns("Plugin_ID")
                Me.columnSQL_Statement = MyBase.Columns("SQL_Statement")
                Me.columnReport_Date_Range_All = MyBase.Columns("Report_Date_Range_All")
                Me.columnReport_Date_Range_Start = MyBase.Columns("Report_Date_Range_Start")
                Me.columnReport_Date_Range_End = MyBase.Columns("Report_Date_Range_End")
                Me.columnReport_Chart_Type = MyBase.Columns("Report_Chart_Type")
                Me.columnReport_Top_Title_Visible = MyBase.Columns("Report_Top_Title_Visible")
                Me.columnReport_Top_Title = MyBase.Columns("Report_Top_Title")
                Me.columnReport_Top_Title_Alignment = MyBase.Columns("Report_Top_Title_Alignment")
                Me.columnReport_Bottom_Title_Visible = MyBase.Columns("Report_Bottom_Title_Visible")
                Me.columnReport_Bottom_Title = MyBase.Columns("Report_Bottom_Title")
                Me.columnReport_Bottom_Title_Alignment = MyBase.Columns("Report_Bottom_Title_Alignment")
                Me.columnReport_Left_Title_Visible = MyBase.Columns("Report_Left_Title_Visible")
                Me.columnReport_Left_Title = MyBase.Columns("Report_Left_Title")
                Me.columnReport_Left_Title_Alignment = MyBase.Columns("Report_Left_Title_Alignment")
                Me.columnReport_Right_Title_Visible = MyBase.Columns("Report_Right_Title_Visible")
                Me.columnReport_Right_Title = MyBase.Columns("Report_Right_Title")
                Me.columnReport_Right_Title_Alignment = MyBase.Columns("Report_Right_Title_Alignment")
                Me.columnReport_XAxis_Visible = MyBase.Columns("Report_XAxis_Visible")
                Me.columnReport_XAxis_MinorLines_Visible = MyBase.Columns("Report_XAxis_MinorLines_Visible")
                Me.columnReport_XAxis_MajorLines_Visible = MyBase.Columns("Report_XAxis_MajorLines_Visible")
                Me.columnReport_YAxis_Visible = MyBase.Columns("Report_YAxis_Visible")
                Me.columnReport_YAxis_MinorLines_Visible = MyBase.Columns("Report_YAxis_MinorLines_Visible")
                Me.columnReport_YAxis_MajorLines_Visible = MyBase.Columns("Report_YAxis_MajorLines_Visible")
                Me.columnReport_ZAxis_Visible = MyBase.Columns("Report_ZAxis_Visible")
                Me.columnReport_ZAxis_MinorLines_Visible = MyBase.Columns("Report_ZAxis_MinorLines_Visible")
                Me.columnReport_ZAxis_MajorLines_Visible = MyBase.Columns("Report_ZAxis_MajorLines_Visible")
                Me.columnReport_Legend_Visible = MyBase.Columns("Report_Legend_Visible")
                Me.columnReport_Legend_Location = MyBase.Columns("Report_Legend_Location")
                Me.columnReport_Aggregate_Function = MyBase.Columns("Report_Aggregate_Function")
                Me.columnWorkshop_ID = MyBase.Columns("Workshop_ID")
            End Sub
            
            Private Sub InitClass()
                Me.columnReport_ID = New Global.System.Data.DataColumn("Report_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnReport_ID)
                Me.columnReport_Name = New Global.System.Data.DataColumn("Report_Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnReport_Name)
                Me.columnReport_Creation_Date = New Global.System.Data.DataColumn("Report_Creation_Date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnReport_Creation_Date)
                Me.columnReport_Last_Accessed_Date = New Global.System.Data.DataColumn("Report_Last_Accessed_Date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnReport_Last_Accessed_Date)
                Me.columnReport_Owner_ID = New Global.System.Data.DataColumn("Report_Owner_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnReport_Owner_ID)
                Me.columnPlugin_ID = New Global.System.Data.DataColumn("Plugin_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnPlugin_ID)
                Me.columnSQL_Statement = New Global.System.Data.DataColumn("SQL_Statement", GetType(String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnSQL_Statement)
                Me.columnReport_Date_Range_All = New Global.System.Data.DataColumn("Report_Date_Range_All", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnReport_Date_Range_All)
                Me.columnReport_Date_Range_Start = New Global.System.Data.DataColumn("Report_Date_Range_Start", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnReport_Date_Range_Start)
                Me.columnReport_Date_Range_End = New Global.System.Data.DataColumn("Report_Date_Range_End", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnReport_Date_Range_End)
                Me.columnReport_Chart_Type = New Global.System.Data.DataColumn("Report_Chart_Type", GetType(String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnReport_Chart_Type)
                Me.columnReport_Top_Title_Visible = New Global.System.Data.DataColumn("Report_Top_Title_Visible", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnReport_Top_Title_Visible)
                Me.columnReport_Top_Title = New Global.System.Data.DataColumn("Report_Top_Title", GetType(String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnReport_Top_Title)
                Me.columnReport_Top_Title_Alignment = New Global.System.Data.DataColumn("Report_Top_Title_Alignment", GetType(String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnReport_Top_Title_Alignment)
                Me.columnReport_Bottom_Title_Visible = New Global.System.Data.DataColumn("Report_Bottom_Title_Visible", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnReport_Bottom_Title_Visible)
                Me.columnReport_Bottom_Title = New Global.System.Data.DataColumn("Report_Bottom_Title", GetType(String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnReport_Bottom_Title)
                Me.columnReport_Bottom_Title_Alignment = New Global.System.Data.DataColumn("Report_Bottom_Title_Alignment", GetType(String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnReport_Bottom_Title_Alignment)
                Me.columnReport_Left_Title_Visible = New Global.System.Data.DataColumn("Report_Left_Title_Visible", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnReport_Left_Title_Visible)
                Me.columnReport_Left_Title = New Global.System.Data.DataColumn("Report_Left_Title", GetType(String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnReport_Left_Title)
                Me.columnReport_Left_Title_Alignment = New Global.System.Data.DataColumn("Report_Left_Title_Alignment", GetType(String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnReport_Left_Title_Alignment)
                Me.columnReport_Right_Title_Visible = New Global.System.Data.DataColumn("Report_Right_Title_Visible", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnReport_Right_Title_Visible)
                Me.columnReport_Right_Title = New Global.System.Data.DataColumn("Report_Right_Title", GetType(String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnReport_Right_Title)
                Me.columnReport_Right_Title_Alignment = New Global.System.Data.DataColumn("Report_Right_Title_Alignment", GetType(String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnReport_Right_Title_Alignment)
                Me.columnReport_XAxis_Visible = New Global.System.Data.DataColumn("Report_XAxis_Visible", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnReport_XAxis_Visible)
                Me.columnReport_XAxis_MinorLines_Visible = New Global.System.Data.DataColumn("Report_XAxis_MinorLines_Visible", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnReport_XAxis_MinorLines_Visible)
                Me.columnReport_XAxis_MajorLines_Visible = New Global.System.Data.DataColumn("Report_XAxis_MajorLines_Visible", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnReport_XAxis_MajorLines_Visible)
                Me.columnReport_YAxis_Visible = New Global.System.Data.DataColumn("Report_YAxis_Visible", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnReport_YAxis_Visible)
                Me.columnReport_YAxis_MinorLines_Visible = New Global.System.Data.DataColumn("Report_YAxis_MinorLines_Visible", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnReport_YAxis_MinorLines_Visible)
                Me.columnReport_YAxis_MajorLines_Visible = New Global.System.Data.DataColumn("Report_YAxis_MajorLines_Visible", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnReport_YAxis_MajorLines_Visible)
                Me.columnReport_ZAxis_Visible = New Global.System.Data.DataColumn("Report_ZAxis_Visible", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnReport_ZAxis_Visible)
                Me.columnReport_ZAxis_MinorLines_Visible = New Global.System.Data.DataColumn("Report_ZAxis_MinorLines_Visible", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnReport_ZAxis_MinorLines_Visible)
                Me.columnReport_ZAxis_MajorLines_Visible = New Global.System.Data.DataColumn("Report_ZAxis_MajorLines_Visible", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnReport_ZAxis_MajorLines_Visible)
                Me.columnReport_Legend_Visible = New Global.System.Data.DataColumn("Report_Legend_Visible", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnReport_Legend_Visible)
                Me.columnReport_Legend_Location = New Global.System.Data.DataColumn("Report_Legend_Location", GetType(String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnReport_Legend_Location)
                Me.columnReport_Aggregate_Function = New Global.System.Data.DataColumn("Report_Aggregate_Function", GetType(String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnReport_Aggregate_Function)
                Me.columnWorkshop_ID = New Global.System.Data.DataColumn("Workshop_ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnWorkshop_ID)
                Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnReport_ID}, true))
                Me.columnReport_ID.AutoIncrement = true
                Me.columnReport_ID.AutoIncrementSeed = -1
                Me.columnReport_ID.AutoIncrementStep = -1
                Me.columnReport_ID.AllowDBNull = false
                Me.columnReport_Name.AllowDBNull = false
                Me.columnReport_Creation_Date.AllowDBNull = false
                Me.columnReport_Last_Accessed_Date.AllowDBNull = false
                Me.columnReport_Owner_ID.AllowDBNull = false
                Me.columnPlugin_ID.AllowDBNull = false
                Me.columnSQL_Statement.AllowDBNull = false
                Me.columnReport_Chart_Type.AllowDBNull = false
            End Sub
            
            Public Function NewtblBusIntellSavedReportsRow() As tblBusIntellSavedReportsRow
                Return CType(Me.NewRow,tblBusIntellSavedReportsRow)
            End Function
            
            Public Overloads Sub AddtblBusIntellSavedReportsRow(ByVal row As tblBusIntellSavedReportsRow)
                Me.Rows.Add(row)
            End Sub
            
            Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
                Return New tblBusIntellSavedReportsRow(builder)
            End Function
            
            Protected Overrides Function GetRowType() As Global.System.Type
                Return GetType(tblBusIntellSavedReportsRow)
            End Function
        End Class
        
        Partial Public Class tblBusIntellSavedReportsRow
            Inherits Global.System.Data.DataRow
            
            Private tabletblBusIntellSavedReports As tblBusIntellSavedReportsDataTable
            
            Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
                MyBase.New(rb)
                Me.tabletblBusIntellSavedReports = CType(Me.Table,tblBusIntellSavedReportsDataTable)
            End Sub
            
            Public Property Report_ID() As Long
                Get
                    Return CType(Me(Me.tabletblBusIntellSavedReports.Report_IDColumn),Long)
                End Get
                Set
                    Me(Me.tabletblBusIntellSavedReports.Report_IDColumn) = value
                End Set
            End Property
            
            Public Property Report_Name() As String
                Get
                    Return CType(Me(Me.tabletblBusIntellSavedReports.Report_NameColumn),String)
                End Get
                Set
                    Me(Me.tabletblBusIntellSavedReports.Report_NameColumn) = value
                End Set
            End Property
            
            Public Property Report_Creation_Date() As Date
                Get
                    Return CType(Me(Me.tabletblBusIntellSavedReports.Report_Creation_DateColumn),Date)
                End Get
                Set
                    Me(Me.tabletblBusIntellSavedReports.Report_Creation_DateColumn) = value
                End Set
            End Property
            
            Public Property Report_Last_Accessed_Date() As Date
                Get
                    Return CType(Me(Me.tabletblBusIntellSavedReports.Report_Last_Accessed_DateColumn),Date)
                End Get
                Set
                    Me(Me.tabletblBusIntellSavedReports.Report_Last_Accessed_DateColumn) = value
                End Set
            End Property
            
            Public Property Report_Owner_ID() As Long
                Get
                    Return CType(Me(Me.tabletblBusIntellSavedReports.Report_Owner_IDColumn),Long)
                End Get
                Set
                    Me(Me.tabletblBusIntellSavedReports.Report_Owner_IDColumn) = value
                End Set
            End Property
            
            Public Property Plugin_ID() As Long
                Get
                    Return CType(Me(Me.tabletblBusIntellSavedReports.Plugin_IDColumn),Long)
                End Get
                Set
                    Me(Me.tabletblBusIntellSavedReports.Plugin_IDColumn) = value
                End Set
            End Property
            
            Public Property SQL_Statement() As String
                Get
                    Return CType(Me(Me.tabletblBusIntellSavedReports.SQL_StatementColumn),String)
                End Get
                Set
                    Me(Me.tabletblBusIntellSavedReports.SQL_StatementColumn) = value
                End Set
            End Property
            
            Public Property Report_Date_Range_All() As Boolean
                Get
                    Try 
                        Return CType(Me(Me.tabletblBusIntellSavedReports.Report_Date_Range_AllColumn),Boolean)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'Report_Date_Range_All' in table 'tblBusIntellSavedReports' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tabletblBusIntellSavedReports.Report_Date_Range_AllColumn) = value
                End Set
            End Property
            
            Public Property Report_Date_Range_Start() As Date
                Get
                    Try 
                        Return CType(Me(Me.tabletblBusIntellSavedReports.Report_Date_Range_StartColumn),Date)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'Report_Date_Range_Start' in table 'tblBusIntellSavedReports' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tabletblBusIntellSavedReports.Report_Date_Range_StartColumn) = value
                End Set
            End Property
            
            Public Property Report_Date_Range_End() As Date
                Get
                    Try 
                        Return CType(Me(Me.tabletblBusIntellSavedReports.Report_Date_Range_EndColumn),Date)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'Report_Date_Range_End' in table 'tblBusIntellSavedReports' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tabletblBusIntellSavedReports.Report_Date_Range_EndColumn) = value
                End Set
            End Property
            
            Public Property Report_Chart_Type() As String
                Get
                    Return CType(Me(Me.tabletblBusIntellSavedReports.Report_Chart_TypeColumn),String)
                End Get
                Set
                    Me(Me.tabletblBusIntellSavedReports.Report_Chart_TypeColumn) = value
                End Set
            End Property
            
            Public Property Report_Top_Title_Visible() As Boolean
                Get
                    Try 
                        Return CType(Me(Me.tabletblBusIntellSavedReports.Report_Top_Title_VisibleColumn),Boolean)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'Report_Top_Title_Visible' in table 'tblBusIntellSavedReports' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tabletblBusIntellSavedReports.Report_Top_Title_VisibleColumn) = value
                End Set
            End Property
            
            Public Property Report_Top_Title() As String
                Get
                    Try 
                        Return CType(Me(Me.tabletblBusIntellSavedReports.Report_Top_TitleColumn),String)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'Report_Top_Title' in table 'tblBusIntellSavedReports' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tabletblBusIntellSavedReports.Report_Top_TitleColumn) = value
                End Set
            End Property
            
            Public Property Report_Top_Title_Alignment() As String
                Get
                    Try 
                        Return CType(Me(Me.tabletblBusIntellSavedReports.Report_Top_Title_AlignmentColumn),String)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'Report_Top_Title_Alignment' in table 'tblBusIntellSavedReports' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tabletblBusIntellSavedReports.Report_Top_Title_AlignmentColumn) = value
                End Set
            End Property
            
            Public Property Report_Bottom_Title_Visible() As Boolean
                Get
                    Try 
                        Return CType(Me(Me.tabletblBusIntellSavedReports.Report_Bottom_Title_VisibleColumn),Boolean)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'Report_Bottom_Title_Visible' in table 'tblBusIntellSavedReports' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tabletblBusIntellSavedReports.Report_Bottom_Title_VisibleColumn) = value
                End Set
            End Property
            
            Public Property Report_Bottom_Title() As String
                Get
                    Try 
                        Return CType(Me(Me.tabletblBusIntellSavedReports.Report_Bottom_TitleColumn),String)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'Report_Bottom_Title' in table 'tblBusIntellSavedReports' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tabletblBusIntellSavedReports.Report_Bottom_TitleColumn) = value
                End Set
            End Property
            
            Public Property Report_Bottom_Title_Alignment() As String
                Get
                    Try 
                        Return CType(Me(Me.tabletblBusIntellSavedReports.Report_Bottom_Title_AlignmentColumn),String)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'Report_Bottom_Title_Alignment' in table 'tblBusIntellSavedReports' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tabletblBusIntellSavedReports.Report_Bottom_Title_AlignmentColumn) = value
                End Set
            End Property
            
            Public Property Report_Left_Title_Visible() As Boolean
                Get
                    Try 
                        Return CType(Me(Me.tabletblBusIntellSavedReports.Report_Left_Title_VisibleColumn),Boolean)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'Report_Left_Title_Visible' in table 'tblBusIntellSavedReports' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tabletblBusIntellSavedReports.Report_Left_Title_VisibleColumn) = value
                End Set
            End Property
            
            Public Property Report_Left_Title() As String
                Get
                    Try 
                        Return CType(Me(Me.tabletblBusIntellSavedReports.Report_Left_TitleColumn),String)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'Report_Left_Title' in table 'tblBusIntellSavedReports' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tabletblBusIntellSavedReports.Report_Left_TitleColumn) = value
                End Set
            End Property
            
            Public Property Report_Left_Title_Alignment() As String
                Get
                    Try 
                        Return CType(Me(Me.tabletblBusIntellSavedReports.Report_Left_Title_AlignmentColumn),String)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'Report_Left_Title_Alignment' in table 'tblBusIntellSavedReports' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tabletblBusIntellSavedReports.Report_Left_Title_AlignmentColumn) = value
                End Set
            End Property
            
            Public Property Report_Right_Title_Visible() As Boolean
                Get
                    Try 
                        Return CType(Me(Me.tabletblBusIntellSavedReports.Report_Right_Title_VisibleColumn),Boolean)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'Report_Right_Title_Visible' in table 'tblBusIntellSavedReports' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tabletblBusIntellSavedReports.Report_Right_Title_VisibleColumn) = value
                End Set
            End Property
            
            Public Property Report_Right_Title() As String
                Get
                    Try 
                        Return CType(Me(Me.tabletblBusIntellSavedReports.Report_Right_TitleColumn),String)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'Report_Right_Title' in table 'tblBusIntellSavedReports' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tabletblBusIntellSavedReports.Report_Right_TitleColumn) = value
                End Set
            End Property
            
            Public Property Report_Right_Title_Alignment() As String
                Get
                    Try 
                        Return CType(Me(Me.tabletblBusIntellSavedReports.Report_Right_Title_AlignmentColumn),String)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'Report_Right_Title_Alignment' in table 'tblBusIntellSavedReports' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tabletblBusIntellSavedReports.Report_Right_Title_AlignmentColumn) = value
                End Set
            End Property
            
            Public Property Report_XAxis_Visible() As Boolean
                Get
                    Try 
                        Return CType(Me(Me.tabletblBusIntellSavedReports.Report_XAxis_VisibleColumn),Boolean)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'Report_XAxis_Visible' in table 'tblBusIntellSavedReports' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tabletblBusIntellSavedReports.Report_XAxis_VisibleColumn) = value
                End Set
            End Property
            
            Public Property Report_XAxis_MinorLines_Visible() As Boolean
                Get
                    Try 
                        Return CType(Me(Me.tabletblBusIntellSavedReports.Report_XAxis_MinorLines_VisibleColumn),Boolean)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'Report_XAxis_MinorLines_Visible' in table 'tblBusIntellSavedReports' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tabletblBusIntellSavedReports.Report_XAxis_MinorLines_VisibleColumn) = value
                End Set
            End Property
            
            Public Property Report_XAxis_MajorLines_Visible() As Boolean
                Get
                    Try 
                        Return CType(Me(Me.tabletblBusIntellSavedReports.Report_XAxis_MajorLines_VisibleColumn),Boolean)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'Report_XAxis_MajorLines_Visible' in table 'tblBusIntellSavedReports' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tabletblBusIntellSavedReports.Report_XAxis_MajorLines_VisibleColumn) = value
                End Set
            End Property
            
            Public Property Report_YAxis_Visible() As Boolean
                Get
                    Try 
                        Return CType(Me(Me.tabletblBusIntellSavedReports.Report_YAxis_VisibleColumn),Boolean)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'Report_YAxis_Visible' in table 'tblBusIntellSavedReports' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tabletblBusIntellSavedReports.Report_YAxis_VisibleColumn) = value
                End Set
            End Property
            
            Public Property Report_YAxis_MinorLines_Visible() As Boolean
                Get
                    Try 
                        Return CType(Me(Me.tabletblBusIntellSavedReports.Report_YAxis_MinorLines_VisibleColumn),Boolean)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'Report_YAxis_MinorLines_Visible' in table 'tblBusIntellSavedReports' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tabletblBusIntellSavedReports.Report_YAxis_MinorLines_VisibleColumn) = value
                End Set
            End Property
            
            Public Property Report_YAxis_MajorLines_Visible() As Boolean
                Get
                    Try 
                        Return CType(Me(Me.tabletblBusIntellSavedReports.Report_YAxis_MajorLines_VisibleColumn),Boolean)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'Report_YAxis_MajorLines_Visible' in table 'tblBusIntellSavedReports' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tabletblBusIntellSavedReports.Report_YAxis_MajorLines_VisibleColumn) = value
                End Set
            End Property
            
            Public Property Report_ZAxis_Visible() As Boolean
                Get
                    Try 
                        Return CType(Me(Me.tabletblBusIntellSavedReports.Report_ZAxis_VisibleColumn),Boolean)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'Report_ZAxis_Visible' in table 'tblBusIntellSavedReports' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tabletblBusIntellSavedReports.Report_ZAxis_VisibleColumn) = value
                End Set
            End Property
            
            Public Property Report_ZAxis_MinorLines_Visible() As Boolean
                Get
                    Try 
                        Return CType(Me(Me.tabletblBusIntellSavedReports.Report_ZAxis_MinorLines_VisibleColumn),Boolean)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'Report_ZAxis_MinorLines_Visible' in table 'tblBusIntellSavedReports' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tabletblBusIntellSavedReports.Report_ZAxis_MinorLines_VisibleColumn) = value
                End Set
            End Property
            
            Public Property Report_ZAxis_MajorLines_Visible() As Boolean
                Get
                    Try 
                        Return CType(Me(Me.tabletblBusIntellSavedReports.Report_ZAxis_MajorLines_VisibleColumn),Boolean)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'Report_ZAxis_MajorLines_Visible' in table 'tblBusIntellSavedReports' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tabletblBusIntellSavedReports.Report_ZAxis_MajorLines_VisibleColumn) = value
                End Set
            End Property
            
            Public Property Report_Legend_Visible() As Boolean
                Get
                    Try 
                        Return CType(Me(Me.tabletblBusIntellSavedReports.Report_Legend_VisibleColumn),Boolean)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'Report_Legend_Visible' in table 'tblBusIntellSavedReports' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tabletblBusIntellSavedReports.Report_Legend_VisibleColumn) = value
                End Set
            End Property
            
            Public Property Report_Legend_Location() As String
                Get
                    Try 
                        Return CType(Me(Me.tabletblBusIntellSavedReports.Report_Legend_LocationColumn),String)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'Report_Legend_Location' in table 'tblBusIntellSavedReports' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tabletblBusIntellSavedReports.Report_Legend_LocationColumn) = value
                End Set
            End Property
            
            Public Property Report_Aggregate_Function() As String
                Get
                    Try 
                        Return CType(Me(Me.tabletblBusIntellSavedReports.Report_Aggregate_FunctionColumn),String)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'Report_Aggregate_Function' in table 'tblBusIntellSavedReports' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tabletblBusIntellSavedReports.Report_Aggregate_FunctionColumn) = value
                End Set
            End Property
            
            Public Property Workshop_ID() As Long
                Get
                    Try 
                        Return CType(Me(Me.tabletblBusIntellSavedReports.Workshop_IDColumn),Long)
                    Catch e As Global.System.InvalidCastException
                        Throw New Global.System.Data.StrongTypingException("The value for column 'Workshop_ID' in table 'tblBusIntellSavedReports' is DBNull.", e)
                    End Try
                End Get
                Set
                    Me(Me.tabletblBusIntellSavedReports.Workshop_IDColumn) = value
                End Set
            End Property
        End Class
    End Class
End Namespace
