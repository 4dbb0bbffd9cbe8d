Option Strict Off
Option Explicit On

Namespace DAL.TLObjectsTableAdapters

    ''' <summary>
    ''' Table adapter of tblObjects, the registered plugins.
    ''' </summary>
    <System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.ComponentModel.ToolboxItem(true),  _
     System.ComponentModel.DataObjectAttribute(true),  _
     System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Class tblObjectsTableAdapter
        Inherits System.ComponentModel.Component

        Private WithEvents _adapter As System.Data.OleDb.OleDbDataAdapter

        Private _connection As System.Data.OleDb.OleDbConnection

        Private _commandCollection() As System.Data.OleDb.OleDbCommand

        Private _clearBeforeFill As Boolean

        Protected m_dbtype As AldeRix.TLDBUtils.Enumerations.TLDBTYPE

        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private ReadOnly Property Adapter() As System.Data.OleDb.OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Property Connection() As System.Data.OleDb.OleDbConnection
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
                        CType(Me.CommandCollection(i),System.Data.OleDb.OleDbCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected ReadOnly Property CommandCollection() As System.Data.OleDb.OleDbCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitAdapter()
            Me._adapter = New System.Data.OleDb.OleDbDataAdapter
            Dim tableMapping As System.Data.Common.DataTableMapping = New System.Data.Common.DataTableMapping
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "tblObjects"
            tableMapping.ColumnMappings.Add("Object_ID", "Object_ID")
            tableMapping.ColumnMappings.Add("Object_Name", "Object_Name")
            tableMapping.ColumnMappings.Add("Object_Description", "Object_Description")
            tableMapping.ColumnMappings.Add("Object_DefaultFilePath", "Object_DefaultFilePath")
            tableMapping.ColumnMappings.Add("Object_Icon_Path", "Object_Icon_Path")
            tableMapping.ColumnMappings.Add("Object_Version", "Object_Version")
            tableMapping.ColumnMappings.Add("Object_HasItems", "Object_HasItems")
            tableMapping.ColumnMappings.Add("Object_Icon", "Object_Icon")
            tableMapping.ColumnMappings.Add("ObjectSystemControl", "ObjectSystemControl")
            tableMapping.ColumnMappings.Add("ObjectUserControl", "ObjectUserControl")
            tableMapping.ColumnMappings.Add("Object_VirtualParams", "Object_VirtualParams")
            tableMapping.ColumnMappings.Add("Object_ItemCaption", "Object_ItemCaption")
            tableMapping.ColumnMappings.Add("Object_Items_Name", "Object_Items_Name")
            tableMapping.ColumnMappings.Add("Disabled", "Disabled")
            tableMapping.ColumnMappings.Add("Activated", "Activated")
            tableMapping.ColumnMappings.Add("Object_human_name", "Object_human_name")
            tableMapping.ColumnMappings.Add("Object_store", "Object_store")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New System.Data.OleDb.OleDbCommand
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [tblObjects] WHERE (([Object_ID] = ?))"
            Me._adapter.DeleteCommand.CommandType = System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Object_ID", System.Data.OleDb.OleDbType.BigInt, 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Object_ID", System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.InsertCommand = New System.Data.OleDb.OleDbCommand
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [tblObjects] ([Object_Name], [Object_Description], [Object_DefaultFi"& _ 
                "lePath], [Object_Icon_Path], [Object_Version], [Object_HasItems], [Object_Icon],"& _ 
                " [ObjectSystemControl], [ObjectUserControl], [Object_VirtualParams], [Object_Ite"& _ 
                "mCaption], [Object_Items_Name], [Disabled], [Activated], [Object_human_name], [O"& _ 
                "bject_store]) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
            Me._adapter.InsertCommand.CommandType = System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Object_Name", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Object_Name", System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Object_Description", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Object_Description", System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Object_DefaultFilePath", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Object_DefaultFilePath", System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Object_Icon_Path", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Object_Icon_Path", System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Object_Version", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Object_Version", System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Object_HasItems", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Object_HasItems", System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Object_Icon", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Object_Icon", System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("ObjectSystemControl", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "ObjectSystemControl", System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("ObjectUserControl", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "ObjectUserControl", System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Object_VirtualParams", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Object_VirtualParams", System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Object_ItemCaption", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Object_ItemCaption", System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Object_Items_Name", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Object_Items_Name", System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Disabled", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Disabled", System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Activated", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Activated", System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Object_human_name", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Object_human_name", System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Object_store", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Object_store", System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand = New System.Data.OleDb.OleDbCommand
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE [tblObjects] SET [Object_Name] = ?, [Object_Description] = ?, [Object_Def"& _ 
                "aultFilePath] = ?, [Object_Icon_Path] = ?, [Object_Version] = ?, [Object_HasItem"& _ 
                "s] = ?, [Object_Icon] = ?, [ObjectSystemControl] = ?, [ObjectUserControl] = ?, ["& _ 
                "Object_VirtualParams] = ?, [Object_ItemCaption] = ?, [Object_Items_Name] = ?, [D"& _ 
                "isabled] = ?, [Activated] = ?, [Object_human_name] = ?, [Object_store] = ? WHERE"& _ 
                " (([Object_ID] = ?))"
            Me._adapter.UpdateCommand.CommandType = System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Object_Name", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Object_Name", System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Object_Description", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Object_Description", System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Object_DefaultFilePath", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Object_DefaultFilePath", System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Object_Icon_Path", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Object_Icon_Path", System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Object_Version", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Object_Version", System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Object_HasItems", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Object_HasItems", System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Object_Icon", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Object_Icon", System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("ObjectSystemControl", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "ObjectSystemControl", System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("ObjectUserControl", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "ObjectUserControl", System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Object_VirtualParams", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Object_VirtualParams", System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Object_ItemCaption", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Object_ItemCaption", System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Object_Items_Name", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Object_Items_Name", System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Disabled", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Disabled", System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Activated", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Activated", System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Object_human_name", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Object_human_name", System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Object_store", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Object_store", System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Object_ID", System.Data.OleDb.OleDbType.BigInt, 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Object_ID", System.Data.DataRowVersion.Original, false, Nothing))
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New System.Data.OleDb.OleDbConnection
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New System.Data.OleDb.OleDbCommand(5) {}
            Me._commandCollection(0) = New System.Data.OleDb.OleDbCommand
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT Object_ID, Object_Name, Object_Description, Object_DefaultFilePath, Objec"& _ 
                "t_Icon_Path, Object_Version, Object_HasItems, Object_Icon, ObjectSystemControl, "& _ 
                "ObjectUserControl, Object_VirtualParams, Object_ItemCaption, Object_Items_Name, "& _ 
                "Disabled, Activated, Object_human_name, Object_store FROM tblObjects"
            Me._commandCollection(0).CommandType = System.Data.CommandType.Text
            Me._commandCollection(1) = New System.Data.OleDb.OleDbCommand
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "SELECT Object_ID, Object_Name, Object_Description, Object_DefaultFilePath, Objec"& _ 
                "t_Icon_Path, Object_Version, Object_HasItems, Object_Icon, ObjectSystemControl, "& _ 
                "ObjectUserControl, Object_VirtualParams, Object_ItemCaption, Object_Items_Name, "& _ 
                "Disabled, Activated, Object_human_name, Object_store FROM tblObjects WHERE (Obje"& _ 
                "ct_ID = ?)"
            Me._commandCollection(1).CommandType = System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New System.Data.OleDb.OleDbParameter("Object_ID", System.Data.OleDb.OleDbType.BigInt, 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Object_ID", System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(2) = New System.Data.OleDb.OleDbCommand
            Me._commandCollection(2).Connection = Me.Connection
            Me._commandCollection(2).CommandText = "SELECT Object_ID, Object_Name, Object_Description, Object_DefaultFilePath, Objec"& _ 
                "t_Icon_Path, Object_Version, Object_HasItems, Object_Icon, ObjectSystemControl, "& _ 
                "ObjectUserControl, Object_VirtualParams, Object_ItemCaption, Object_Items_Name, "& _ 
                "Disabled, Activated, Object_human_name, Object_store FROM tblObjects WHERE (Obje"& _ 
                "ct_Name = ?)"
            Me._commandCollection(2).CommandType = System.Data.CommandType.Text
            Me._commandCollection(2).Parameters.Add(New System.Data.OleDb.OleDbParameter("Object_Name", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Object_Name", System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(3) = New System.Data.OleDb.OleDbCommand
            Me._commandCollection(3).Connection = Me.Connection
            Me._commandCollection(3).CommandText = "SELECT Object_ID, Object_Name, Object_Description, Object_DefaultFilePath, Objec"& _ 
                "t_Icon_Path, Object_Version, Object_HasItems, Object_Icon, ObjectSystemControl, "& _ 
                "ObjectUserControl, Object_VirtualParams, Object_ItemCaption, Object_Items_Name, "& _ 
                "Disabled, Activated, Object_human_name, Object_store FROM tblObjects WHERE (Obje"& _ 
                "ct_VirtualParams LIKE ?)"
            Me._commandCollection(3).CommandType = System.Data.CommandType.Text
            Me._commandCollection(3).Parameters.Add(New System.Data.OleDb.OleDbParameter("Object_VirtualParams", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Object_VirtualParams", System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(4) = New System.Data.OleDb.OleDbCommand
            Me._commandCollection(4).Connection = Me.Connection
            Me._commandCollection(4).CommandText = "SELECT tblObjects.Object_ID, tblObjects.Object_Name, tblObjects.Object_Descripti"& _ 
                "on, tblObjects.Object_DefaultFilePath, tblObjects.Object_Icon_Path, tblObjects.O"& _ 
                "bject_Version, tblObjects.Object_HasItems, tblObjects.Object_Icon, tblObjects.Ob"& _ 
                "jectSystemControl, tblObjects.ObjectUserControl, tblObjects.Object_VirtualParams"& _ 
                ", tblObjects.Object_ItemCaption, tblObjects.Object_Items_Name, tblObjects.Disabl"& _ 
                "ed, tblObjects.Activated, tblObjects.Object_human_name, tblObjects.Object_store "& _ 
                "FROM tblObjects INNER JOIN tblWorkshopObjects ON tblObjects.Object_ID = tblWorks"& _ 
                "hopObjects.Object_ID WHERE (tblWorkshopObjects.Workshop_ID = ?) ORDER BY tblWork"& _ 
                "shopObjects.Object_Order"
            Me._commandCollection(4).CommandType = System.Data.CommandType.Text
            Me._commandCollection(4).Parameters.Add(New System.Data.OleDb.OleDbParameter("Workshop_ID", System.Data.OleDb.OleDbType.BigInt, 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Workshop_ID", System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(5) = New System.Data.OleDb.OleDbCommand
            Me._commandCollection(5).Connection = Me.Connection
            Me._commandCollection(5).CommandText = "SELECT tblObjects.Object_ID, tblObjects.Object_Name, tblObjects.Object_Descripti"& _ 
                "on, tblObjects.Object_DefaultFilePath, tblObjects.Object_Icon_Path, tblObjects.O"& _ 
                "bject_Version, tblObjects.Object_HasItems, tblObjects.Object_Icon, tblObjects.Ob"& _ 
                "jectSystemControl, tblObjects.ObjectUserControl, tblObjects.Object_VirtualParams"& _ 
                ", tblObjects.Object_ItemCaption, tblObjects.Object_Items_Name, tblObjects.Disabl"& _ 
                "ed, tblObjects.Activated, tblObjects.Object_human_name, tblObjects.Object_store "& _ 
                "FROM tblObjects INNER JOIN tblWorkshopObjects ON tblObjects.Object_ID = tblWorks"& _ 
                "hopObjects.Object_ID WHERE (tblWorkshopObjects.Workshop_ID = ?) AND (tblObjects."& _ 
                "Object_HasItems = ?) ORDER BY tblWorkshopObjects.Object_Order"
            Me._commandCollection(5).CommandType = System.Data.CommandType.Text
            Me._commandCollection(5).Parameters.Add(New System.Data.OleDb.OleDbParameter("Workshop_ID", System.Data.OleDb.OleDbType.BigInt, 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Workshop_ID", System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(5).Parameters.Add(New System.Data.OleDb.OleDbParameter("Object_HasItems", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Object_HasItems", System.Data.DataRowVersion.Current, false, Nothing))
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], true)>  _
        Public Overloads Overridable Function GetAll() As TLObjects.tblObjectsDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As TLObjects.tblObjectsDataTable = New TLObjects.tblObjectsDataTable
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetByObjectID(ByVal Object_ID As Long) As TLObjects.tblObjectsDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(Object_ID,Long)
            Dim dataTable As TLObjects.tblObjectsDataTable = New TLObjects.tblObjectsDataTable
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetByObjectName(ByVal Object_Name As String) As TLObjects.tblObjectsDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(2)
            If (Object_Name Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(Object_Name,String)
            End If
            Dim dataTable As TLObjects.tblObjectsDataTable = New TLObjects.tblObjectsDataTable
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetByVPSample(ByVal Object_VirtualParams As String) As TLObjects.tblObjectsDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(3)
            If (Object_VirtualParams Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(Object_VirtualParams,String)
            End If
            Dim dataTable As TLObjects.tblObjectsDataTable = New TLObjects.tblObjectsDataTable
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetByWorkshopID(ByVal Workshop_ID As Long) As TLObjects.tblObjectsDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(4)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(Workshop_ID,Long)
            Dim dataTable As TLObjects.tblObjectsDataTable = New TLObjects.tblObjectsDataTable
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetAttachableByWorkshopID(ByVal Workshop_ID As Long) As TLObjects.tblObjectsDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(5)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(Workshop_ID,Long)
            Me.Adapter.SelectCommand.Parameters(1).Value = True
            Dim dataTable As TLObjects.tblObjectsDataTable = New TLObjects.tblObjectsDataTable
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As TLObjects.tblObjectsDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function

        Public Property SQLTransaction() As System.Data.OleDb.OleDbTransaction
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
                    Me.Connection = value.Connection
                    Me._adapter.AcceptChangesDuringUpdate = false
                    Dim cmd As System.Data.OleDb.OleDbCommand
                    For Each cmd In Me._commandCollection
                        cmd.Transaction = value
                    Next
                    Me._adapter.InsertCommand.Transaction = value
                    Me._adapter.UpdateCommand.Transaction = value
                    Me._adapter.DeleteCommand.Transaction = value
                End If
            End Set
        End Property

        ''' <summary>
        ''' After each inserted row, reads the key the database gave it back into the row, so callers
        ''' can use Object_ID once Update has run.
        ''' </summary>
        Private Sub OnRowUpdated(ByVal sender As Object, ByVal args As System.Data.OleDb.OleDbRowUpdatedEventArgs) Handles _adapter.RowUpdated
            Dim sqlget As System.Data.OleDb.OleDbCommand = Nothing
            If (args.StatementType <> System.Data.StatementType.Insert) Then
                Exit Sub
            End If
            If (Me.m_dbtype = AldeRix.TLDBUtils.Enumerations.TLDBTYPE.SQLSERVER)  _
                        OrElse (Me.m_dbtype = AldeRix.TLDBUtils.Enumerations.TLDBTYPE.ACCESS) Then
                sqlget = New System.Data.OleDb.OleDbCommand("SELECT @@IDENTITY", Me.Connection)
            ElseIf (Me.m_dbtype = AldeRix.TLDBUtils.Enumerations.TLDBTYPE.FIREBIRD) Then
                sqlget = New System.Data.OleDb.OleDbCommand("select gen_id(tblObjects_GEN,0) from rdb$database", Me.Connection)
            End If
            If (Not (sqlget) Is Nothing) Then
                sqlget.Transaction = Me.SQLTransaction
                args.Row.Item("Object_ID") = CLng(sqlget.ExecuteScalar)
            End If
        End Sub

    End Class
End Namespace
