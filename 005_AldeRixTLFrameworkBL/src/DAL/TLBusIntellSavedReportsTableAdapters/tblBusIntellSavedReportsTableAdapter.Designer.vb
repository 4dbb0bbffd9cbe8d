Namespace DAL.TLBusIntellSavedReportsTableAdapters
    
    '''<summary>
    '''Reads and writes tblBusIntellSavedReports. Each query's WHERE follows its name; values go in as positional
    '''OleDb parameters.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Class tblBusIntellSavedReportsTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As Global.System.Data.OleDb.OleDbDataAdapter
        
        Private _connection As Global.System.Data.OleDb.OleDbConnection
        
        Private _commandCollection() As Global.System.Data.OleDb.OleDbCommand
        
        Private _clearBeforeFill As Boolean
        
        Protected m_dbtype As AldeRix.TLDBUtils.Enumerations.TLDBTYPE
        
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        Private ReadOnly Property Adapter() As Global.System.Data.OleDb.OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        Friend Property Connection() As Global.System.Data.OleDb.OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),Global.System.Data.OleDb.OleDbCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        Protected ReadOnly Property CommandCollection() As Global.System.Data.OleDb.OleDbCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.OleDb.OleDbDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "tblBusIntellSavedReports"
            tableMapping.ColumnMappings.Add("Report_ID", "Report_ID")
            tableMapping.ColumnMappings.Add("Report_Name", "Report_Name")
            tableMapping.ColumnMappings.Add("Report_Creation_Date", "Report_Creation_Date")
            tableMapping.ColumnMappings.Add("Report_Last_Accessed_Date", "Report_Last_Accessed_Date")
            tableMapping.ColumnMappings.Add("Report_Owner_ID", "Report_Owner_ID")
            tableMapping.ColumnMappings.Add("Plugin_ID", "Plugin_ID")
            tableMapping.ColumnMappings.Add("SQL_Statement", "SQL_Statement")
            tableMapping.ColumnMappings.Add("Report_Date_Range_All", "Report_Date_Range_All")
            tableMapping.ColumnMappings.Add("Report_Date_Range_Start", "Report_Date_Range_Start")
            tableMapping.ColumnMappings.Add("Report_Date_Range_End", "Report_Date_Range_End")
            tableMapping.ColumnMappings.Add("Report_Chart_Type", "Report_Chart_Type")
            tableMapping.ColumnMappings.Add("Report_Top_Title_Visible", "Report_Top_Title_Visible")
            tableMapping.ColumnMappings.Add("Report_Top_Title", "Report_Top_Title")
            tableMapping.ColumnMappings.Add("Report_Top_Title_Alignment", "Report_Top_Title_Alignment")
            tableMapping.ColumnMappings.Add("Report_Bottom_Title_Visible", "Report_Bottom_Title_Visible")
            tableMapping.ColumnMappings.Add("Report_Bottom_Title", "Report_Bottom_Title")
            tableMapping.ColumnMappings.Add("Report_Bottom_Title_Alignment", "Report_Bottom_Title_Alignment")
            tableMapping.ColumnMappings.Add("Report_Left_Title_Visible", "Report_Left_Title_Visible")
            tableMapping.ColumnMappings.Add("Report_Left_Title", "Report_Left_Title")
            tableMapping.ColumnMappings.Add("Report_Left_Title_Alignment", "Report_Left_Title_Alignment")
            tableMapping.ColumnMappings.Add("Report_Right_Title_Visible", "Report_Right_Title_Visible")
            tableMapping.ColumnMappings.Add("Report_Right_Title", "Report_Right_Title")
            tableMapping.ColumnMappings.Add("Report_Right_Title_Alignment", "Report_Right_Title_Alignment")
            tableMapping.ColumnMappings.Add("Report_XAxis_Visible", "Report_XAxis_Visible")
            tableMapping.ColumnMappings.Add("Report_XAxis_MinorLines_Visible", "Report_XAxis_MinorLines_Visible")
            tableMapping.ColumnMappings.Add("Report_XAxis_MajorLines_Visible", "Report_XAxis_MajorLines_Visible")
            tableMapping.ColumnMappings.Add("Report_YAxis_Visible", "Report_YAxis_Visible")
            tableMapping.ColumnMappings.Add("Report_YAxis_MinorLines_Visible", "Report_YAxis_MinorLines_Visible")
            tableMapping.ColumnMappings.Add("Report_YAxis_MajorLines_Visible", "Report_YAxis_MajorLines_Visible")
            tableMapping.ColumnMappings.Add("Report_ZAxis_Visible", "Report_ZAxis_Visible")
            tableMapping.ColumnMappings.Add("Report_ZAxis_MinorLines_Visible", "Report_ZAxis_MinorLines_Visible")
            tableMapping.ColumnMappings.Add("Report_ZAxis_MajorLines_Visible", "Report_ZAxis_MajorLines_Visible")
            tableMapping.ColumnMappings.Add("Report_Legend_Visible", "Report_Legend_Visible")
            tableMapping.ColumnMappings.Add("Report_Legend_Location", "Report_Legend_Location")
            tableMapping.ColumnMappings.Add("Report_Aggregate_Function", "Report_Aggregate_Function")
            tableMapping.ColumnMappings.Add("Workshop_ID", "Workshop_ID")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [tblBusIntellSavedReports] WHERE (([Report_ID] = ?))"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_Report_ID", Global.System.Data.OleDb.OleDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Report_ID", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.InsertCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [tblBusIntellSavedReports] ([Report_Name], [Report_Creation_Date], ["& _ 
                "Report_Last_Accessed_Date], [Report_Owner_ID], [Plugin_ID], [SQL_Statement], [Re"& _ 
                "port_Date_Range_All], [Report_Date_Range_Start], [Report_Date_Range_End], [Repor"& _ 
                "t_Chart_Type], [Report_Top_Title_Visible], [Report_Top_Title], [Report_Top_Title"& _ 
                "_Alignment], [Report_Bottom_Title_Visible], [Report_Bottom_Title], [Report_Botto"& _ 
                "m_Title_Alignment], [Report_Left_Title_Visible], [Report_Left_Title], [Report_Le"& _ 
                "ft_Title_Alignment], [Report_Right_Title_Visible], [Report_Right_Title], [Report"& _ 
                "_Right_Title_Alignment], [Report_XAxis_Visible], [Report_XAxis_MinorLines_Visibl"& _ 
                "e], [Report_XAxis_MajorLines_Visible], [Report_YAxis_Visible], [Report_YAxis_Min"& _ 
                "orLines_Visible], [Report_YAxis_MajorLines_Visible], [Report_ZAxis_Visible], [Re"& _ 
                "port_ZAxis_MinorLines_Visible], [Report_ZAxis_MajorLines_Visible], [Report_Legen"& _ 
                "d_Visible], [Report_Legend_Location], [Report_Aggregate_Function], [Workshop_ID]"& _ 
                ") VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?"& _ 
                ", ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Report_Name", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Report_Name", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Report_Creation_Date", Global.System.Data.OleDb.OleDbType.DBTimeStamp, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Report_Creation_Date", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Report_Last_Accessed_Date", Global.System.Data.OleDb.OleDbType.DBTimeStamp, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Report_Last_Accessed_Date", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Report_Owner_ID", Global.System.Data.OleDb.OleDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Report_Owner_ID", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Plugin_ID", Global.System.Data.OleDb.OleDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Plugin_ID", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("SQL_Statement", Global.System.Data.OleDb.OleDbType.LongVarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "SQL_Statement", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Report_Date_Range_All", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Report_Date_Range_All", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Report_Date_Range_Start", Global.System.Data.OleDb.OleDbType.DBTimeStamp, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Report_Date_Range_Start", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Report_Date_Range_End", Global.System.Data.OleDb.OleDbType.DBTimeStamp, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Report_Date_Range_End", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Report_Chart_Type", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Report_Chart_Type", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Report_Top_Title_Visible", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Report_Top_Title_Visible", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Report_Top_Title", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Report_Top_Title", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Report_Top_Title_Alignment", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Report_Top_Title_Alignment", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Report_Bottom_Title_Visible", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Report_Bottom_Title_Visible", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Report_Bottom_Title", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Report_Bottom_Title", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Report_Bottom_Title_Alignment", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Report_Bottom_Title_Alignment", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Report_Left_Title_Visible", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Report_Left_Title_Visible", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Report_Left_Title", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Report_Left_Title", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Report_Left_Title_Alignment", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Report_Left_Title_Alignment", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Report_Right_Title_Visible", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Report_Right_Title_Visible", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Report_Right_Title", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Report_Right_Title", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Report_Right_Title_Alignment", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Report_Right_Title_Alignment", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Report_XAxis_Visible", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Report_XAxis_Visible", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Report_XAxis_MinorLines_Visible", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Report_XAxis_MinorLines_Visible", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Report_XAxis_MajorLines_Visible", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Report_XAxis_MajorLines_Visible", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Report_YAxis_Visible", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Report_YAxis_Visible", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Report_YAxis_MinorLines_Visible", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Report_YAxis_MinorLines_Visible", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Report_YAxis_MajorLines_Visible", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Report_YAxis_MajorLines_Visible", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Report_ZAxis_Visible", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Report_ZAxis_Visible", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Report_ZAxis_MinorLines_Visible", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Report_ZAxis_MinorLines_Visible", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Report_ZAxis_MajorLines_Visible", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Report_ZAxis_MajorLines_Visible", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Report_Legend_Visible", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Report_Legend_Visible", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Report_Legend_Location", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Report_Legend_Location", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Report_Aggregate_Function", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Report_Aggregate_Function", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Workshop_ID", Global.System.Data.OleDb.OleDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Workshop_ID", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE [tblBusIntellSavedReports] SET [Report_Name] = ?, [Report_Creation_Date] "& _ 
                "= ?, [Report_Last_Accessed_Date] = ?, [Report_Owner_ID] = ?, [Plugin_ID] = ?, [S"& _ 
                "QL_Statement] = ?, [Report_Date_Range_All] = ?, [Report_Date_Range_Start] = ?, ["& _ 
                "Report_Date_Range_End] = ?, [Report_Chart_Type] = ?, [Report_Top_Title_Visible] "& _ 
                "= ?, [Report_Top_Title] = ?, [Report_Top_Title_Alignment] = ?, [Report_Bottom_Ti"& _ 
                "tle_Visible] = ?, [Report_Bottom_Title] = ?, [Report_Bottom_Title_Alignment] = ?"& _ 
                ", [Report_Left_Title_Visible] = ?, [Report_Left_Title] = ?, [Report_Left_Title_A"& _ 
                "lignment] = ?, [Report_Right_Title_Visible] = ?, [Report_Right_Title] = ?, [Repo"& _ 
                "rt_Right_Title_Alignment] = ?, [Report_XAxis_Visible] = ?, [Report_XAxis_MinorLi"& _ 
                "nes_Visible] = ?, [Report_XAxis_MajorLines_Visible] = ?, [Report_YAxis_Visible] "& _ 
                "= ?, [Report_YAxis_MinorLines_Visible] = ?, [Report_YAxis_MajorLines_Visible] = "& _ 
                "?, [Report_ZAxis_Visible] = ?, [Report_ZAxis_MinorLines_Visible] = ?, [Report_ZA"& _ 
                "xis_MajorLines_Visible] = ?, [Report_Legend_Visible] = ?, [Report_Legend_Locatio"& _ 
                "n] = ?, [Report_Aggregate_Function] = ?, [Workshop_ID] = ? WHERE (([Report_ID] ="& _ 
                " ?))"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Report_Name", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Report_Name", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Report_Creation_Date", Global.System.Data.OleDb.OleDbType.DBTimeStamp, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Report_Creation_Date", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Report_Last_Accessed_Date", Global.System.Data.OleDb.OleDbType.DBTimeStamp, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Report_Last_Accessed_Date", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Report_Owner_ID", Global.System.Data.OleDb.OleDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Report_Owner_ID", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Plugin_ID", Global.System.Data.OleDb.OleDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Plugin_ID", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("SQL_Statement", Global.System.Data.OleDb.OleDbType.LongVarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "SQL_Statement", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Report_Date_Range_All", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Report_Date_Range_All", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Report_Date_Range_Start", Global.System.Data.OleDb.OleDbType.DBTimeStamp, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Report_Date_Range_Start", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Report_Date_Range_End", Global.System.Data.OleDb.OleDbType.DBTimeStamp, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Report_Date_Range_End", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Report_Chart_Type", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Report_Chart_Type", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Report_Top_Title_Visible", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Report_Top_Title_Visible", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Report_Top_Title", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Report_Top_Title", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Report_Top_Title_Alignment", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Report_Top_Title_Alignment", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Report_Bottom_Title_Visible", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Report_Bottom_Title_Visible", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Report_Bottom_Title", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Report_Bottom_Title", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Report_Bottom_Title_Alignment", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Report_Bottom_Title_Alignment", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Report_Left_Title_Visible", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Report_Left_Title_Visible", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Report_Left_Title", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Report_Left_Title", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Report_Left_Title_Alignment", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Report_Left_Title_Alignment", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Report_Right_Title_Visible", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Report_Right_Title_Visible", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Report_Right_Title", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Report_Right_Title", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Report_Right_Title_Alignment", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Report_Right_Title_Alignment", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Report_XAxis_Visible", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Report_XAxis_Visible", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Report_XAxis_MinorLines_Visible", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Report_XAxis_MinorLines_Visible", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Report_XAxis_MajorLines_Visible", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Report_XAxis_MajorLines_Visible", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Report_YAxis_Visible", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Report_YAxis_Visible", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Report_YAxis_MinorLines_Visible", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Report_YAxis_MinorLines_Visible", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Report_YAxis_MajorLines_Visible", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Report_YAxis_MajorLines_Visible", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Report_ZAxis_Visible", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Report_ZAxis_Visible", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Report_ZAxis_MinorLines_Visible", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Report_ZAxis_MinorLines_Visible", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Report_ZAxis_MajorLines_Visible", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Report_ZAxis_MajorLines_Visible", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Report_Legend_Visible", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Report_Legend_Visible", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Report_Legend_Location", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Report_Legend_Location", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Report_Aggregate_Function", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Report_Aggregate_Function", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Workshop_ID", Global.System.Data.OleDb.OleDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Workshop_ID", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_Report_ID", Global.System.Data.OleDb.OleDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Report_ID", Global.System.Data.DataRowVersion.Original, false, Nothing))
        End Sub
        
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.OleDb.OleDbConnection()
        End Sub
        
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.OleDb.OleDbCommand(2) {}
            Me._commandCollection(0) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT Report_ID, Report_Name, Report_Creation_Date, Report_Last_Accessed_Date, "& _ 
                "Report_Owner_ID, Plugin_ID, SQL_Statement, Report_Date_Range_All, Report_Date_Ra"& _ 
                "nge_Start, Report_Date_Range_End, Report_Chart_Type, Report_Top_Title_Visible, R"& _ 
                "eport_Top_Title, Report_Top_Title_Alignment, Report_Bottom_Title_Visible, Report"& _ 
                "_Bottom_Title, Report_Bottom_Title_Alignment, Report_Left_Title_Visible, Report_"& _ 
                "Left_Title, Report_Left_Title_Alignment, Report_Right_Title_Visible, Report_Righ"& _ 
                "t_Title, Report_Right_Title_Alignment, Report_XAxis_Visible, Report_XAxis_MinorL"& _ 
                "ines_Visible, Report_XAxis_MajorLines_Visible, Report_YAxis_Visible, Report_YAxi"& _ 
                "s_MinorLines_Visible, Report_YAxis_MajorLines_Visible, Report_ZAxis_Visible, Rep"& _ 
                "ort_ZAxis_MinorLines_Visible, Report_ZAxis_MajorLines_Visible, Report_Legend_Vis"& _ 
                "ible, Report_Legend_Location, Report_Aggregate_Function, Workshop_ID FROM tblBus"& _ 
                "IntellSavedReports"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "SELECT Report_ID, Report_Name, Report_Creation_Date, Report_Last_Accessed_Date, "& _ 
                "Report_Owner_ID, Plugin_ID, SQL_Statement, Report_Date_Range_All, Report_Date_Ra"& _ 
                "nge_Start, Report_Date_Range_End, Report_Chart_Type, Report_Top_Title_Visible, R"& _ 
                "eport_Top_Title, Report_Top_Title_Alignment, Report_Bottom_Title_Visible, Report"& _ 
                "_Bottom_Title, Report_Bottom_Title_Alignment, Report_Left_Title_Visible, Report_"& _ 
                "Left_Title, Report_Left_Title_Alignment, Report_Right_Title_Visible, Report_Righ"& _ 
                "t_Title, Report_Right_Title_Alignment, Report_XAxis_Visible, Report_XAxis_MinorL"& _ 
                "ines_Visible, Report_XAxis_MajorLines_Visible, Report_YAxis_Visible, Report_YAxi"& _ 
                "s_MinorLines_Visible, Report_YAxis_MajorLines_Visible, Report_ZAxis_Visible, Rep"& _ 
                "ort_ZAxis_MinorLines_Visible, Report_ZAxis_MajorLines_Visible, Report_Legend_Vis"& _ 
                "ible, Report_Legend_Location, Report_Aggregate_Function, Workshop_ID FROM tblBus"& _ 
                "IntellSavedReports WHERE (Report_ID = ?) AND (Workshop_ID = ?)"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Report_ID", Global.System.Data.OleDb.OleDbType.BigInt, 8, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Report_ID", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Workshop_ID", Global.System.Data.OleDb.OleDbType.BigInt, 8, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Workshop_ID", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(2) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(2).Connection = Me.Connection
            Me._commandCollection(2).CommandText = "SELECT Report_ID, Report_Name, Report_Creation_Date, Report_Last_Accessed_Date, "& _ 
                "Report_Owner_ID, Plugin_ID, SQL_Statement, Report_Date_Range_All, Report_Date_Ra"& _ 
                "nge_Start, Report_Date_Range_End, Report_Chart_Type, Report_Top_Title_Visible, R"& _ 
                "eport_Top_Title, Report_Top_Title_Alignment, Report_Bottom_Title_Visible, Report"& _ 
                "_Bottom_Title, Report_Bottom_Title_Alignment, Report_Left_Title_Visible, Report_"& _ 
                "Left_Title, Report_Left_Title_Alignment, Report_Right_Title_Visible, Report_Righ"& _ 
                "t_Title, Report_Right_Title_Alignment, Report_XAxis_Visible, Report_XAxis_MinorL"& _ 
                "ines_Visible, Report_XAxis_MajorLines_Visible, Report_YAxis_Visible, Report_YAxi"& _ 
                "s_MinorLines_Visible, Report_YAxis_MajorLines_Visible, Report_ZAxis_Visible, Rep"& _ 
                "ort_ZAxis_MinorLines_Visible, Report_ZAxis_MajorLines_Visible, Report_Legend_Vis"& _ 
                "ible, Report_Legend_Location, Report_Aggregate_Function, Workshop_ID FROM tblBus"& _ 
                "IntellSavedReports WHERE (Workshop_ID = ?)"
            Me._commandCollection(2).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Workshop_ID", Global.System.Data.OleDb.OleDbType.BigInt, 8, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Workshop_ID", Global.System.Data.DataRowVersion.Current, false, Nothing))
        End Sub
        
        Public Overloads Overridable Function GetSavedReportByReportID(ByVal Report_ID As Long, ByVal Workshop_ID As Long) As TLBusIntellSavedReports.tblBusIntellSavedReportsDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(Report_ID,Long)
            Me.Adapter.SelectCommand.Parameters(1).Value = CType(Workshop_ID,Long)
            Dim dataTable As TLBusIntellSavedReports.tblBusIntellSavedReportsDataTable = New TLBusIntellSavedReports.tblBusIntellSavedReportsDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function GetReportsByWorkshopID(ByVal Workshop_ID As Long) As TLBusIntellSavedReports.tblBusIntellSavedReportsDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(2)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(Workshop_ID,Long)
            Dim dataTable As TLBusIntellSavedReports.tblBusIntellSavedReportsDataTable = New TLBusIntellSavedReports.tblBusIntellSavedReportsDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        Public Overloads Overridable Function Update(ByVal dataTable As TLBusIntellSavedReports.tblBusIntellSavedReportsDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
        Public Overloads Overridable Function Delete(ByVal Original_Report_ID As Long) As Integer
            Me.Adapter.DeleteCommand.Parameters(0).Value = CType(Original_Report_ID,Long)
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.DeleteCommand.Connection.State
            If ((Me.Adapter.DeleteCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.DeleteCommand.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = Me.Adapter.DeleteCommand.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.DeleteCommand.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        Private Sub OnRowUpdated(ByVal sender As Object, ByVal args As Global.System.Data.OleDb.OleDbRowUpdatedEventArgs)
            Dim ExecScal As Global.System.Data.OleDb.OleDbCommand
            Dim IDNew As Long = 0
            ExecScal = Nothing
            If ((Me.m_dbtype = AldeRix.TLDBUtils.Enumerations.TLDBTYPE.SQLSERVER)  _
                        OrElse (Me.m_dbtype = AldeRix.TLDBUtils.Enumerations.TLDBTYPE.ACCESS)) Then
                ExecScal = New Global.System.Data.OleDb.OleDbCommand("SELECT @@IDENTITY", Me.Connection)
            ElseIf (Me.m_dbtype = AldeRix.TLDBUtils.Enumerations.TLDBTYPE.FIREBIRD) Then
                ExecScal = New Global.System.Data.OleDb.OleDbCommand("select gen_id(tblBusIntellSavedReports_GEN,0) from rdb$database", Me.Connection)
            End If
            If (Microsoft.VisualBasic.IsNothing(ExecScal) = False) Then
                ExecScal.Transaction = Me.SQLTransaction
                If (args.StatementType = Global.System.Data.StatementType.Insert) Then
                    IDNew = CLng(ExecScal.ExecuteScalar)
                    args.Row.Item("Report_ID") = IDNew
                End If
            End If
        End Sub
        
        Public Property SQLTransaction() As Global.System.Data.OleDb.OleDbTransaction
            Get
                Return Me.Adapter.InsertCommand.Transaction
            End Get
            Set
                If (value Is Nothing) Then
                    
                Else
                    If ((Me._adapter Is Nothing)  _
                                Or (Me._commandCollection Is Nothing)) Then
                        Me.InitAdapter
                        If (Me.m_dbtype = AldeRix.TLDBUtils.Enumerations.TLDBTYPE.FIREBIRD) Then
                            AldeRix.TLDBUtils.DAL.DALUtils.PrepareSQLForFirebird(Me._adapter, Me.CommandCollection)
                        End If
                    End If
                    RemoveHandler Me.Adapter.RowUpdated, New Global.System.Data.OleDb.OleDbRowUpdatedEventHandler(AddressOf Me.OnRowUpdated)
                    AddHandler Me.Adapter.RowUpdated, New Global.System.Data.OleDb.OleDbRowUpdatedEventHandler(AddressOf Me.OnRowUpdated)
                    Me.Connection = value.Connection
                    Me._adapter.AcceptChangesDuringUpdate = false
                    Dim cmd As Global.System.Data.OleDb.OleDbCommand
                    For Each cmd In Me._commandCollection
                        cmd.Transaction = value
                    Next
                    Me._adapter.InsertCommand.Transaction = value
                    Me._adapter.UpdateCommand.Transaction = value
                    Me._adapter.DeleteCommand.Transaction = value
                End If
            End Set
        End Property
    End Class
End Namespace
