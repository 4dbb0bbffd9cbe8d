Option Strict Off
Option Explicit On

Namespace DAL.TLUserProfilesTableAdapters

    '''<summary>
    '''Represents the connection and commands used to retrieve and save tblUserProfiles rows.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Class tblUserProfilesTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As Global.System.Data.OleDb.OleDbDataAdapter
        
        Private _connection As Global.System.Data.OleDb.OleDbConnection
        
        Private _commandCollection() As Global.System.Data.OleDb.OleDbCommand
        
        Private _clearBeforeFill As Boolean
        
        Protected m_dbtype As Global.AldeRix.TLDBUtils.Enumerations.TLDBTYPE
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private ReadOnly Property Adapter() As Global.System.Data.OleDb.OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected ReadOnly Property CommandCollection() As Global.System.Data.OleDb.OleDbCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.OleDb.OleDbDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "tblUserProfiles"
            tableMapping.ColumnMappings.Add("UserProfile_ID", "UserProfile_ID")
            tableMapping.ColumnMappings.Add("User_ID", "User_ID")
            tableMapping.ColumnMappings.Add("UserProfile_Name", "UserProfile_Name")
            tableMapping.ColumnMappings.Add("TreeView_UserFontName", "TreeView_UserFontName")
            tableMapping.ColumnMappings.Add("TreeView_UserFontSize", "TreeView_UserFontSize")
            tableMapping.ColumnMappings.Add("TreeView_UserFontColor", "TreeView_UserFontColor")
            tableMapping.ColumnMappings.Add("TreeView_UserFontBold", "TreeView_UserFontBold")
            tableMapping.ColumnMappings.Add("TreeView_UserFontItalic", "TreeView_UserFontItalic")
            tableMapping.ColumnMappings.Add("TreeView_UserFontUnderline", "TreeView_UserFontUnderline")
            tableMapping.ColumnMappings.Add("TreeView_FolderFontName", "TreeView_FolderFontName")
            tableMapping.ColumnMappings.Add("TreeView_FolderFontSize", "TreeView_FolderFontSize")
            tableMapping.ColumnMappings.Add("TreeView_FolderFontColor", "TreeView_FolderFontColor")
            tableMapping.ColumnMappings.Add("TreeView_FolderFontBold", "TreeView_FolderFontBold")
            tableMapping.ColumnMappings.Add("TreeView_FolderFontItalic", "TreeView_FolderFontItalic")
            tableMapping.ColumnMappings.Add("TreeView_FolderFontUnderline", "TreeView_FolderFontUnderline")
            tableMapping.ColumnMappings.Add("TreeView_CategoryFontName", "TreeView_CategoryFontName")
            tableMapping.ColumnMappings.Add("TreeView_CategoryFontSize", "TreeView_CategoryFontSize")
            tableMapping.ColumnMappings.Add("TreeView_CategoryFontColor", "TreeView_CategoryFontColor")
            tableMapping.ColumnMappings.Add("TreeView_CategoryFontBold", "TreeView_CategoryFontBold")
            tableMapping.ColumnMappings.Add("TreeView_CategoryFontItalic", "TreeView_CategoryFontItalic")
            tableMapping.ColumnMappings.Add("TreeView_CategoryFontUnderline", "TreeView_CategoryFontUnderline")
            tableMapping.ColumnMappings.Add("GridView_NormalFontName", "GridView_NormalFontName")
            tableMapping.ColumnMappings.Add("GridView_NormalFontSize", "GridView_NormalFontSize")
            tableMapping.ColumnMappings.Add("GridView_NormalFontColor", "GridView_NormalFontColor")
            tableMapping.ColumnMappings.Add("GridView_NormalFontBold", "GridView_NormalFontBold")
            tableMapping.ColumnMappings.Add("GridView_NormalFontItalic", "GridView_NormalFontItalic")
            tableMapping.ColumnMappings.Add("GridView_NormalFontUnderline", "GridView_NormalFontUnderline")
            tableMapping.ColumnMappings.Add("GridView_UnviewedFontName", "GridView_UnviewedFontName")
            tableMapping.ColumnMappings.Add("GridView_UnviewedFontSize", "GridView_UnviewedFontSize")
            tableMapping.ColumnMappings.Add("GridView_UnviewedFontColor", "GridView_UnviewedFontColor")
            tableMapping.ColumnMappings.Add("GridView_UnviewedFontBold", "GridView_UnviewedFontBold")
            tableMapping.ColumnMappings.Add("GridView_UnviewedFontItalic", "GridView_UnviewedFontItalic")
            tableMapping.ColumnMappings.Add("GridView_UnviewedFontUnderline", "GridView_UnviewedFontUnderline")
            tableMapping.ColumnMappings.Add("GridView_OverdueFontName", "GridView_OverdueFontName")
            tableMapping.ColumnMappings.Add("GridView_OverdueFontSize", "GridView_OverdueFontSize")
            tableMapping.ColumnMappings.Add("GridView_OverdueFontColor", "GridView_OverdueFontColor")
            tableMapping.ColumnMappings.Add("GridView_OverdueFontBold", "GridView_OverdueFontBold")
            tableMapping.ColumnMappings.Add("GridView_OverdueFontItalic", "GridView_OverdueFontItalic")
            tableMapping.ColumnMappings.Add("GridView_OverdueFontUnderline", "GridView_OverdueFontUnderline")
            tableMapping.ColumnMappings.Add("Workshop_ID", "Workshop_ID")
            tableMapping.ColumnMappings.Add("Object_ID", "Object_ID")
            Me._adapter.TableMappings.Add(tableMapping)
            AddHandler Me._adapter.RowUpdated, New Global.System.Data.OleDb.OleDbRowUpdatedEventHandler(AddressOf Me.OnRowUpdated)
            Me._adapter.DeleteCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM tblUserProfiles WHERE (UserProfile_ID = ?)"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_UserProfile_ID", Global.System.Data.OleDb.OleDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "UserProfile_ID", Global.System.Data.DataRowVersion.Original, False, Nothing))
            Me._adapter.InsertCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO tblUserProfiles (User_ID, UserProfile_Name, TreeView_UserFontName, TreeView_Us" & _
                "erFontSize, TreeView_UserFontColor, TreeView_UserFontBold, TreeView_UserFontItalic, TreeVi" & _
                "ew_UserFontUnderline, TreeView_FolderFontName, TreeView_FolderFontSize, TreeView_FolderFon" & _
                "tColor, TreeView_FolderFontBold, TreeView_FolderFontItalic, TreeView_FolderFontUnderline, " & _
                "TreeView_CategoryFontName, TreeView_CategoryFontSize, TreeView_CategoryFontColor, TreeView" & _
                "_CategoryFontBold, TreeView_CategoryFontItalic, TreeView_CategoryFontUnderline, GridView_N" & _
                "ormalFontName, GridView_NormalFontSize, GridView_NormalFontColor, GridView_NormalFontBold," & _
                " GridView_NormalFontItalic, GridView_NormalFontUnderline, GridView_UnviewedFontName, GridV" & _
                "iew_UnviewedFontSize, GridView_UnviewedFontColor, GridView_UnviewedFontBold, GridView_Unvi" & _
                "ewedFontItalic, GridView_UnviewedFontUnderline, GridView_OverdueFontName, GridView_Overdue" & _
                "FontSize, GridView_OverdueFontColor, GridView_OverdueFontBold, GridView_OverdueFontItalic," & _
                " GridView_OverdueFontUnderline, Workshop_ID, Object_ID) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?," & _
                " ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?," & _
                " ?)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("User_ID", Global.System.Data.OleDb.OleDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "User_ID", Global.System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("UserProfile_Name", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "UserProfile_Name", Global.System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("TreeView_UserFontName", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "TreeView_UserFontName", Global.System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("TreeView_UserFontSize", Global.System.Data.OleDb.OleDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "TreeView_UserFontSize", Global.System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("TreeView_UserFontColor", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "TreeView_UserFontColor", Global.System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("TreeView_UserFontBold", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "TreeView_UserFontBold", Global.System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("TreeView_UserFontItalic", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "TreeView_UserFontItalic", Global.System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("TreeView_UserFontUnderline", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "TreeView_UserFontUnderline", Global.System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("TreeView_FolderFontName", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "TreeView_FolderFontName", Global.System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("TreeView_FolderFontSize", Global.System.Data.OleDb.OleDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "TreeView_FolderFontSize", Global.System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("TreeView_FolderFontColor", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "TreeView_FolderFontColor", Global.System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("TreeView_FolderFontBold", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "TreeView_FolderFontBold", Global.System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("TreeView_FolderFontItalic", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "TreeView_FolderFontItalic", Global.System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("TreeView_FolderFontUnderline", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "TreeView_FolderFontUnderline", Global.System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("TreeView_CategoryFontName", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "TreeView_CategoryFontName", Global.System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("TreeView_CategoryFontSize", Global.System.Data.OleDb.OleDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "TreeView_CategoryFontSize", Global.System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("TreeView_CategoryFontColor", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "TreeView_CategoryFontColor", Global.System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("TreeView_CategoryFontBold", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "TreeView_CategoryFontBold", Global.System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("TreeView_CategoryFontItalic", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "TreeView_CategoryFontItalic", Global.System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("TreeView_CategoryFontUnderline", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "TreeView_CategoryFontUnderline", Global.System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("GridView_NormalFontName", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "GridView_NormalFontName", Global.System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("GridView_NormalFontSize", Global.System.Data.OleDb.OleDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "GridView_NormalFontSize", Global.System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("GridView_NormalFontColor", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "GridView_NormalFontColor", Global.System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("GridView_NormalFontBold", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "GridView_NormalFontBold", Global.System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("GridView_NormalFontItalic", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "GridView_NormalFontItalic", Global.System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("GridView_NormalFontUnderline", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "GridView_NormalFontUnderline", Global.System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("GridView_UnviewedFontName", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "GridView_UnviewedFontName", Global.System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("GridView_UnviewedFontSize", Global.System.Data.OleDb.OleDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "GridView_UnviewedFontSize", Global.System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("GridView_UnviewedFontColor", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "GridView_UnviewedFontColor", Global.System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("GridView_UnviewedFontBold", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "GridView_UnviewedFontBold", Global.System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("GridView_UnviewedFontItalic", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "GridView_UnviewedFontItalic", Global.System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("GridView_UnviewedFontUnderline", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "GridView_UnviewedFontUnderline", Global.System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("GridView_OverdueFontName", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "GridView_OverdueFontName", Global.System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("GridView_OverdueFontSize", Global.System.Data.OleDb.OleDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "GridView_OverdueFontSize", Global.System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("GridView_OverdueFontColor", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "GridView_OverdueFontColor", Global.System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("GridView_OverdueFontBold", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "GridView_OverdueFontBold", Global.System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("GridView_OverdueFontItalic", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "GridView_OverdueFontItalic", Global.System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("GridView_OverdueFontUnderline", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "GridView_OverdueFontUnderline", Global.System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Workshop_ID", Global.System.Data.OleDb.OleDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Workshop_ID", Global.System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Object_ID", Global.System.Data.OleDb.OleDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Object_ID", Global.System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            ' The row is found by its original key; the SET list carries every other column.
            Me._adapter.UpdateCommand.CommandText = "UPDATE tblUserProfiles SET User_ID = ?, UserProfile_Name = ?, TreeView_UserFontName = ?, T" & _
                "reeView_UserFontSize = ?, TreeView_UserFontColor = ?, TreeView_UserFontBold = ?, TreeView_" & _
                "UserFontItalic = ?, TreeView_UserFontUnderline = ?, TreeView_FolderFontName = ?, TreeView_" & _
                "FolderFontSize = ?, TreeView_FolderFontColor = ?, TreeView_FolderFontBold = ?, TreeView_Fo" & _
                "lderFontItalic = ?, TreeView_FolderFontUnderline = ?, TreeView_CategoryFontName = ?, TreeV" & _
                "iew_CategoryFontSize = ?, TreeView_CategoryFontColor = ?, TreeView_CategoryFontBold = ?, T" & _
                "reeView_CategoryFontItalic = ?, TreeView_CategoryFontUnderline = ?, GridView_NormalFontNam" & _
                "e = ?, GridView_NormalFontSize = ?, GridView_NormalFontColor = ?, GridView_NormalFontBold " & _
                "= ?, GridView_NormalFontItalic = ?, GridView_NormalFontUnderline = ?, GridView_UnviewedFon" & _
                "tName = ?, GridView_UnviewedFontSize = ?, GridView_UnviewedFontColor = ?, GridView_Unviewe" & _
                "dFontBold = ?, GridView_UnviewedFontItalic = ?, GridView_UnviewedFontUnderline = ?, GridVi" & _
                "ew_OverdueFontName = ?, GridView_OverdueFontSize = ?, GridView_OverdueFontColor = ?, GridV" & _
                "iew_OverdueFontBold = ?, GridView_OverdueFontItalic = ?, GridView_OverdueFontUnderline = ?" & _
                ", Workshop_ID = ?, Object_ID = ? WHERE (UserProfile_ID = ?)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("User_ID", Global.System.Data.OleDb.OleDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "User_ID", Global.System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("UserProfile_Name", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "UserProfile_Name", Global.System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("TreeView_UserFontName", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "TreeView_UserFontName", Global.System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("TreeView_UserFontSize", Global.System.Data.OleDb.OleDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "TreeView_UserFontSize", Global.System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("TreeView_UserFontColor", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "TreeView_UserFontColor", Global.System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("TreeView_UserFontBold", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "TreeView_UserFontBold", Global.System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("TreeView_UserFontItalic", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "TreeView_UserFontItalic", Global.System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("TreeView_UserFontUnderline", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "TreeView_UserFontUnderline", Global.System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("TreeView_FolderFontName", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "TreeView_FolderFontName", Global.System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("TreeView_FolderFontSize", Global.System.Data.OleDb.OleDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "TreeView_FolderFontSize", Global.System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("TreeView_FolderFontColor", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "TreeView_FolderFontColor", Global.System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("TreeView_FolderFontBold", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "TreeView_FolderFontBold", Global.System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("TreeView_FolderFontItalic", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "TreeView_FolderFontItalic", Global.System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("TreeView_FolderFontUnderline", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "TreeView_FolderFontUnderline", Global.System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("TreeView_CategoryFontName", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "TreeView_CategoryFontName", Global.System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("TreeView_CategoryFontSize", Global.System.Data.OleDb.OleDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "TreeView_CategoryFontSize", Global.System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("TreeView_CategoryFontColor", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "TreeView_CategoryFontColor", Global.System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("TreeView_CategoryFontBold", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "TreeView_CategoryFontBold", Global.System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("TreeView_CategoryFontItalic", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "TreeView_CategoryFontItalic", Global.System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("TreeView_CategoryFontUnderline", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "TreeView_CategoryFontUnderline", Global.System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("GridView_NormalFontName", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "GridView_NormalFontName", Global.System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("GridView_NormalFontSize", Global.System.Data.OleDb.OleDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "GridView_NormalFontSize", Global.System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("GridView_NormalFontColor", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "GridView_NormalFontColor", Global.System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("GridView_NormalFontBold", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "GridView_NormalFontBold", Global.System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("GridView_NormalFontItalic", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "GridView_NormalFontItalic", Global.System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("GridView_NormalFontUnderline", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "GridView_NormalFontUnderline", Global.System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("GridView_UnviewedFontName", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "GridView_UnviewedFontName", Global.System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("GridView_UnviewedFontSize", Global.System.Data.OleDb.OleDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "GridView_UnviewedFontSize", Global.System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("GridView_UnviewedFontColor", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "GridView_UnviewedFontColor", Global.System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("GridView_UnviewedFontBold", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "GridView_UnviewedFontBold", Global.System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("GridView_UnviewedFontItalic", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "GridView_UnviewedFontItalic", Global.System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("GridView_UnviewedFontUnderline", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "GridView_UnviewedFontUnderline", Global.System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("GridView_OverdueFontName", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "GridView_OverdueFontName", Global.System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("GridView_OverdueFontSize", Global.System.Data.OleDb.OleDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "GridView_OverdueFontSize", Global.System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("GridView_OverdueFontColor", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "GridView_OverdueFontColor", Global.System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("GridView_OverdueFontBold", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "GridView_OverdueFontBold", Global.System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("GridView_OverdueFontItalic", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "GridView_OverdueFontItalic", Global.System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("GridView_OverdueFontUnderline", Global.System.Data.OleDb.OleDbType.[Boolean], 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "GridView_OverdueFontUnderline", Global.System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Workshop_ID", Global.System.Data.OleDb.OleDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Workshop_ID", Global.System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Object_ID", Global.System.Data.OleDb.OleDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Object_ID", Global.System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_UserProfile_ID", Global.System.Data.OleDb.OleDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "UserProfile_ID", Global.System.Data.DataRowVersion.Original, False, Nothing))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.OleDb.OleDbConnection()
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.OleDb.OleDbCommand(2) {}
            Me._commandCollection(0) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT UserProfile_ID, User_ID, UserProfile_Name, TreeView_UserFontName, TreeView_UserFont" & _
                "Size, TreeView_UserFontColor, TreeView_UserFontBold, TreeView_UserFontItalic, TreeView_Use" & _
                "rFontUnderline, TreeView_FolderFontName, TreeView_FolderFontSize, TreeView_FolderFontColor" & _
                ", TreeView_FolderFontBold, TreeView_FolderFontItalic, TreeView_FolderFontUnderline, TreeVi" & _
                "ew_CategoryFontName, TreeView_CategoryFontSize, TreeView_CategoryFontColor, TreeView_Categ" & _
                "oryFontBold, TreeView_CategoryFontItalic, TreeView_CategoryFontUnderline, GridView_NormalF" & _
                "ontName, GridView_NormalFontSize, GridView_NormalFontColor, GridView_NormalFontBold, GridV" & _
                "iew_NormalFontItalic, GridView_NormalFontUnderline, GridView_UnviewedFontName, GridView_Un" & _
                "viewedFontSize, GridView_UnviewedFontColor, GridView_UnviewedFontBold, GridView_UnviewedFo" & _
                "ntItalic, GridView_UnviewedFontUnderline, GridView_OverdueFontName, GridView_OverdueFontSi" & _
                "ze, GridView_OverdueFontColor, GridView_OverdueFontBold, GridView_OverdueFontItalic, GridV" & _
                "iew_OverdueFontUnderline, Workshop_ID, Object_ID FROM tblUserProfiles"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "SELECT UserProfile_ID, User_ID, UserProfile_Name, TreeView_UserFontName, TreeView_UserFont" & _
                "Size, TreeView_UserFontColor, TreeView_UserFontBold, TreeView_UserFontItalic, TreeView_Use" & _
                "rFontUnderline, TreeView_FolderFontName, TreeView_FolderFontSize, TreeView_FolderFontColor" & _
                ", TreeView_FolderFontBold, TreeView_FolderFontItalic, TreeView_FolderFontUnderline, TreeVi" & _
                "ew_CategoryFontName, TreeView_CategoryFontSize, TreeView_CategoryFontColor, TreeView_Categ" & _
                "oryFontBold, TreeView_CategoryFontItalic, TreeView_CategoryFontUnderline, GridView_NormalF" & _
                "ontName, GridView_NormalFontSize, GridView_NormalFontColor, GridView_NormalFontBold, GridV" & _
                "iew_NormalFontItalic, GridView_NormalFontUnderline, GridView_UnviewedFontName, GridView_Un" & _
                "viewedFontSize, GridView_UnviewedFontColor, GridView_UnviewedFontBold, GridView_UnviewedFo" & _
                "ntItalic, GridView_UnviewedFontUnderline, GridView_OverdueFontName, GridView_OverdueFontSi" & _
                "ze, GridView_OverdueFontColor, GridView_OverdueFontBold, GridView_OverdueFontItalic, GridV" & _
                "iew_OverdueFontUnderline, Workshop_ID, Object_ID FROM tblUserProfiles WHERE (UserProfile_I" & _
                "D = ?)"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("UserProfile_ID", Global.System.Data.OleDb.OleDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "UserProfile_ID", Global.System.Data.DataRowVersion.Current, False, Nothing))
            Me._commandCollection(2) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(2).Connection = Me.Connection
            Me._commandCollection(2).CommandText = "SELECT UserProfile_ID, User_ID, UserProfile_Name, TreeView_UserFontName, TreeView_UserFont" & _
                "Size, TreeView_UserFontColor, TreeView_UserFontBold, TreeView_UserFontItalic, TreeView_Use" & _
                "rFontUnderline, TreeView_FolderFontName, TreeView_FolderFontSize, TreeView_FolderFontColor" & _
                ", TreeView_FolderFontBold, TreeView_FolderFontItalic, TreeView_FolderFontUnderline, TreeVi" & _
                "ew_CategoryFontName, TreeView_CategoryFontSize, TreeView_CategoryFontColor, TreeView_Categ" & _
                "oryFontBold, TreeView_CategoryFontItalic, TreeView_CategoryFontUnderline, GridView_NormalF" & _
                "ontName, GridView_NormalFontSize, GridView_NormalFontColor, GridView_NormalFontBold, GridV" & _
                "iew_NormalFontItalic, GridView_NormalFontUnderline, GridView_UnviewedFontName, GridView_Un" & _
                "viewedFontSize, GridView_UnviewedFontColor, GridView_UnviewedFontBold, GridView_UnviewedFo" & _
                "ntItalic, GridView_UnviewedFontUnderline, GridView_OverdueFontName, GridView_OverdueFontSi" & _
                "ze, GridView_OverdueFontColor, GridView_OverdueFontBold, GridView_OverdueFontItalic, GridV" & _
                "iew_OverdueFontUnderline, Workshop_ID, Object_ID FROM tblUserProfiles WHERE (User_ID = ?) " & _
                "AND (Workshop_ID = ?) AND (Object_ID = ?) ORDER BY UserProfile_Name"
            Me._commandCollection(2).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("User_ID", Global.System.Data.OleDb.OleDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "User_ID", Global.System.Data.DataRowVersion.Current, False, Nothing))
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Workshop_ID", Global.System.Data.OleDb.OleDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Workshop_ID", Global.System.Data.DataRowVersion.Current, False, Nothing))
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Object_ID", Global.System.Data.OleDb.OleDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Object_ID", Global.System.Data.DataRowVersion.Current, False, Nothing))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function GetAll() As TLUserProfiles.tblUserProfilesDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As TLUserProfiles.tblUserProfilesDataTable = New TLUserProfiles.tblUserProfilesDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function GetByID(ByVal UserProfile_ID As Long) As TLUserProfiles.tblUserProfilesDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(UserProfile_ID, Long)
            Dim dataTable As TLUserProfiles.tblUserProfilesDataTable = New TLUserProfiles.tblUserProfilesDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function GetByUserWorkObject(ByVal User_ID As Long, ByVal Workshop_ID As Long, ByVal Object_ID As Long) As TLUserProfiles.tblUserProfilesDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(2)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(User_ID, Long)
            Me.Adapter.SelectCommand.Parameters(1).Value = CType(Workshop_ID, Long)
            Me.Adapter.SelectCommand.Parameters(2).Value = CType(Object_ID, Long)
            Dim dataTable As TLUserProfiles.tblUserProfilesDataTable = New TLUserProfiles.tblUserProfilesDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As TLUserProfiles.tblUserProfilesDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRow As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(New Global.System.Data.DataRow() {dataRow})
        End Function
        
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
                        If (Me.m_dbtype = Global.AldeRix.TLDBUtils.Enumerations.TLDBTYPE.FIREBIRD) Then
                            Global.AldeRix.TLDBUtils.DAL.DALUtils.PrepareSQLForFirebird(Me._adapter, Me.CommandCollection)
                        End If
                    End If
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
        
        '''<summary>
        '''Writes the key the database gave an inserted row back into that row, so callers can read
        '''UserProfile_ID right after Update.
        '''</summary>
        Private Sub OnRowUpdated(ByVal sender As Object, ByVal args As Global.System.Data.OleDb.OleDbRowUpdatedEventArgs)
            If (args.StatementType <> Global.System.Data.StatementType.Insert) OrElse (args.Status <> Global.System.Data.UpdateStatus.Continue) Then
                Return
            End If
            Dim ExecScal As Global.System.Data.OleDb.OleDbCommand
            If (Me.m_dbtype = Global.AldeRix.TLDBUtils.Enumerations.TLDBTYPE.FIREBIRD) Then
                ExecScal = New Global.System.Data.OleDb.OleDbCommand("select gen_id(tblUserProfiles_GEN,0) from rdb$database", Me.Connection)
            Else
                ExecScal = New Global.System.Data.OleDb.OleDbCommand("SELECT @@IDENTITY", Me.Connection)
            End If
            ExecScal.Transaction = args.Command.Transaction
            args.Row.Item("UserProfile_ID") = CLng(ExecScal.ExecuteScalar)
        End Sub
    End Class
End Namespace
