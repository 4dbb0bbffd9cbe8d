Option Strict Off
Option Explicit On

Namespace DAL.TLSObjectVersionsTableAdapters
    
    '''<summary>
    '''Reads and saves the versions of store objects (SObjectVersions) with their XML, DB XML and content.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Class SObjectVersionsTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As Global.System.Data.OleDb.OleDbDataAdapter
        
        Private _connection As Global.System.Data.OleDb.OleDbConnection
        
        Private _commandCollection() As Global.System.Data.OleDb.OleDbCommand
        
        Protected m_dbtype As AldeRix.TLDBUtils.Enumerations.TLDBTYPE
        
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
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.OleDb.OleDbDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "SObjectVersions"
            tableMapping.ColumnMappings.Add("SObjectVersions_ID", "SObjectVersions_ID")
            tableMapping.ColumnMappings.Add("SObjectVersions_sobject_ID", "SObjectVersions_sobject_ID")
            tableMapping.ColumnMappings.Add("SObjectVersions_version", "SObjectVersions_version")
            tableMapping.ColumnMappings.Add("SObjectVersions_dbversion", "SObjectVersions_dbversion")
            tableMapping.ColumnMappings.Add("SObjectVersions_xml", "SObjectVersions_xml")
            tableMapping.ColumnMappings.Add("SObjectVersions_dbxml", "SObjectVersions_dbxml")
            tableMapping.ColumnMappings.Add("SObjectVersions_content", "SObjectVersions_content")
            tableMapping.ColumnMappings.Add("SObjectVersions_screen_shorts", "SObjectVersions_screen_shorts")
            tableMapping.ColumnMappings.Add("SObjectVersions_image_url", "SObjectVersions_image_url")
            tableMapping.ColumnMappings.Add("SObjectVersions_GUID_content", "SObjectVersions_GUID_content")
            tableMapping.ColumnMappings.Add("SObjectVersions_published", "SObjectVersions_published")
            tableMapping.ColumnMappings.Add("SObjectVersions_whatnew", "SObjectVersions_whatnew")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM SObjectVersions WHERE (SObjectVersions_ID = ?)"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_SObjectVersions_ID", Global.System.Data.OleDb.OleDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "SObjectVersions_ID", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.InsertCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO SObjectVersions (SObjectVersions_sobject_ID, SObjectVersions_version" & _
                ", SObjectVersions_dbversion, SObjectVersions_xml, SObjectVersions_dbxml, SObject" & _
                "Versions_content, SObjectVersions_screen_shorts, SObjectVersions_image_url, SObj" & _
                "ectVersions_GUID_content, SObjectVersions_published, SObjectVersions_whatnew) VA" & _
                "LUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("SObjectVersions_sobject_ID", Global.System.Data.OleDb.OleDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "SObjectVersions_sobject_ID", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("SObjectVersions_version", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "SObjectVersions_version", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("SObjectVersions_dbversion", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "SObjectVersions_dbversion", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("SObjectVersions_xml", Global.System.Data.OleDb.OleDbType.LongVarBinary, 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "SObjectVersions_xml", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("SObjectVersions_dbxml", Global.System.Data.OleDb.OleDbType.LongVarBinary, 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "SObjectVersions_dbxml", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("SObjectVersions_content", Global.System.Data.OleDb.OleDbType.LongVarBinary, 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "SObjectVersions_content", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("SObjectVersions_screen_shorts", Global.System.Data.OleDb.OleDbType.LongVarBinary, 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "SObjectVersions_screen_shorts", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("SObjectVersions_image_url", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "SObjectVersions_image_url", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("SObjectVersions_GUID_content", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "SObjectVersions_GUID_content", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("SObjectVersions_published", Global.System.Data.OleDb.OleDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "SObjectVersions_published", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("SObjectVersions_whatnew", Global.System.Data.OleDb.OleDbType.LongVarBinary, 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "SObjectVersions_whatnew", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE SObjectVersions SET SObjectVersions_sobject_ID = ?, SObjectVersions_versi" & _
                "on = ?, SObjectVersions_dbversion = ?, SObjectVersions_xml = ?, SObjectVersions_" & _
                "dbxml = ?, SObjectVersions_content = ?, SObjectVersions_screen_shorts = ?, SObje" & _
                "ctVersions_image_url = ?, SObjectVersions_GUID_content = ?, SObjectVersions_publ" & _
                "ished = ?, SObjectVersions_whatnew = ? WHERE (SObjectVersions_ID = ?)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("SObjectVersions_sobject_ID", Global.System.Data.OleDb.OleDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "SObjectVersions_sobject_ID", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("SObjectVersions_version", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "SObjectVersions_version", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("SObjectVersions_dbversion", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "SObjectVersions_dbversion", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("SObjectVersions_xml", Global.System.Data.OleDb.OleDbType.LongVarBinary, 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "SObjectVersions_xml", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("SObjectVersions_dbxml", Global.System.Data.OleDb.OleDbType.LongVarBinary, 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "SObjectVersions_dbxml", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("SObjectVersions_content", Global.System.Data.OleDb.OleDbType.LongVarBinary, 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "SObjectVersions_content", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("SObjectVersions_screen_shorts", Global.System.Data.OleDb.OleDbType.LongVarBinary, 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "SObjectVersions_screen_shorts", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("SObjectVersions_image_url", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "SObjectVersions_image_url", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("SObjectVersions_GUID_content", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "SObjectVersions_GUID_content", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("SObjectVersions_published", Global.System.Data.OleDb.OleDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "SObjectVersions_published", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("SObjectVersions_whatnew", Global.System.Data.OleDb.OleDbType.LongVarBinary, 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "SObjectVersions_whatnew", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_SObjectVersions_ID", Global.System.Data.OleDb.OleDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "SObjectVersions_ID", Global.System.Data.DataRowVersion.Original, false, Nothing))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.OleDb.OleDbConnection()
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.OleDb.OleDbCommand(5) {}
            Me._commandCollection(0) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT SObjectVersions_ID, SObjectVersions_sobject_ID, SObjectVersions_version, " & _
                "SObjectVersions_dbversion, SObjectVersions_xml, SObjectVersions_dbxml, SObjectVe" & _
                "rsions_content, SObjectVersions_screen_shorts, SObjectVersions_image_url, SObjec" & _
                "tVersions_GUID_content, SObjectVersions_published, SObjectVersions_whatnew FROM " & _
                "SObjectVersions"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "SELECT SObjectVersions_ID, SObjectVersions_sobject_ID, SObjectVersions_version, " & _
                "SObjectVersions_dbversion, SObjectVersions_xml, SObjectVersions_dbxml, SObjectVe" & _
                "rsions_content, SObjectVersions_screen_shorts, SObjectVersions_image_url, SObjec" & _
                "tVersions_GUID_content, SObjectVersions_published, SObjectVersions_whatnew FROM " & _
                "SObjectVersions WHERE (SObjectVersions_sobject_ID = ?)"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("SObjectVersions_sobject_ID", Global.System.Data.OleDb.OleDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "SObjectVersions_sobject_ID", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(2) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(2).Connection = Me.Connection
            Me._commandCollection(2).CommandText = "SELECT SObjectVersions_ID, SObjectVersions_sobject_ID, SObjectVersions_version, " & _
                "SObjectVersions_dbversion, SObjectVersions_xml, SObjectVersions_dbxml, SObjectVe" & _
                "rsions_content, SObjectVersions_screen_shorts, SObjectVersions_image_url, SObjec" & _
                "tVersions_GUID_content, SObjectVersions_published, SObjectVersions_whatnew FROM " & _
                "SObjectVersions WHERE (SObjectVersions_sobject_ID = ?) ORDER BY SObjectVersions_" & _
                "version DESC"
            Me._commandCollection(2).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("SObjectVersions_sobject_ID", Global.System.Data.OleDb.OleDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "SObjectVersions_sobject_ID", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(3) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(3).Connection = Me.Connection
            Me._commandCollection(3).CommandText = "SELECT SObjectVersions.SObjectVersions_ID, SObjectVersions.SObjectVersions_sobje" & _
                "ct_ID, SObjectVersions.SObjectVersions_version, SObjectVersions.SObjectVersions_" & _
                "dbversion, SObjectVersions.SObjectVersions_xml, SObjectVersions.SObjectVersions_" & _
                "dbxml, SObjectVersions.SObjectVersions_content, SObjectVersions.SObjectVersions_" & _
                "screen_shorts, SObjectVersions.SObjectVersions_image_url, SObjectVersions.SObjec" & _
                "tVersions_GUID_content, SObjectVersions.SObjectVersions_published, SObjectVersio" & _
                "ns.SObjectVersions_whatnew FROM SObjectVersions INNER JOIN SObjects ON SObjectVe" & _
                "rsions.SObjectVersions_sobject_ID = SObjects.SObject_ID WHERE (SObjects.SObject_" & _
                "Name = ?) AND (SObjects.SObject_Database = ?) ORDER BY SObjectVersions.SObjectVe" & _
                "rsions_version DESC"
            Me._commandCollection(3).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(3).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("SObject_Name", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "SObject_Name", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(3).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("SObject_Database", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "SObject_Database", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(4) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(4).Connection = Me.Connection
            Me._commandCollection(4).CommandText = "SELECT SObjectVersions.SObjectVersions_ID, SObjectVersions.SObjectVersions_sobje" & _
                "ct_ID, SObjectVersions.SObjectVersions_version, SObjectVersions.SObjectVersions_" & _
                "dbversion, SObjectVersions.SObjectVersions_xml, SObjectVersions.SObjectVersions_" & _
                "dbxml, SObjectVersions.SObjectVersions_content, SObjectVersions.SObjectVersions_" & _
                "screen_shorts, SObjectVersions.SObjectVersions_image_url, SObjectVersions.SObjec" & _
                "tVersions_GUID_content, SObjectVersions.SObjectVersions_published, SObjectVersio" & _
                "ns.SObjectVersions_whatnew FROM SObjectVersions INNER JOIN SObjects ON SObjectVe" & _
                "rsions.SObjectVersions_sobject_ID = SObjects.SObject_ID WHERE (SObjects.SObject_" & _
                "Name = ?) AND (SObjectVersions.SObjectVersions_version = ?)"
            Me._commandCollection(4).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(4).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("SObject_Name", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "SObject_Name", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(4).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("SObjectVersions_version", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "SObjectVersions_version", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(5) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(5).Connection = Me.Connection
            Me._commandCollection(5).CommandText = "SELECT SObjectVersions.SObjectVersions_ID, SObjectVersions.SObjectVersions_sobje" & _
                "ct_ID, SObjectVersions.SObjectVersions_version, SObjectVersions.SObjectVersions_" & _
                "dbversion, SObjectVersions.SObjectVersions_xml, SObjectVersions.SObjectVersions_" & _
                "dbxml, SObjectVersions.SObjectVersions_content, SObjectVersions.SObjectVersions_" & _
                "screen_shorts, SObjectVersions.SObjectVersions_image_url, SObjectVersions.SObjec" & _
                "tVersions_GUID_content, SObjectVersions.SObjectVersions_published, SObjectVersio" & _
                "ns.SObjectVersions_whatnew FROM SObjectVersions INNER JOIN SObjects ON SObjectVe" & _
                "rsions.SObjectVersions_sobject_ID = SObjects.SObject_ID WHERE (SObjects.SObject_" & _
                "Name = ?) AND (SObjectVersions.SObjectVersions_version = ?) AND (SObjects.SObjec" & _
                "t_Database = ?)"
            Me._commandCollection(5).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(5).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("SObject_Name", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "SObject_Name", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(5).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("SObjectVersions_version", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "SObjectVersions_version", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(5).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("SObject_Database", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "SObject_Database", Global.System.Data.DataRowVersion.Current, false, Nothing))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overridable Overloads Function GetByObjectID(ByVal SObjectVersions_sobject_ID As Long) As TLSObjectVersions.SObjectVersionsDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(SObjectVersions_sobject_ID,Long)
            Dim dataTable As TLSObjectVersions.SObjectVersionsDataTable = New TLSObjectVersions.SObjectVersionsDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overridable Overloads Function GetMaxVersionByObjectID(ByVal SObjectVersions_sobject_ID As Long) As TLSObjectVersions.SObjectVersionsDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(2)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(SObjectVersions_sobject_ID,Long)
            Dim dataTable As TLSObjectVersions.SObjectVersionsDataTable = New TLSObjectVersions.SObjectVersionsDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overridable Overloads Function GetMaxByName(ByVal SObject_Name As String, ByVal SObject_Database As String) As TLSObjectVersions.SObjectVersionsDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(3)
            If (SObject_Name Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(SObject_Name,String)
            End If
            If (SObject_Database Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(SObject_Database,String)
            End If
            Dim dataTable As TLSObjectVersions.SObjectVersionsDataTable = New TLSObjectVersions.SObjectVersionsDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overridable Overloads Function GetByNameAndVersion(ByVal SObject_Name As String, ByVal SObjectVersions_version As Integer) As TLSObjectVersions.SObjectVersionsDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(4)
            If (SObject_Name Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(SObject_Name,String)
            End If
            Me.Adapter.SelectCommand.Parameters(1).Value = CType(SObjectVersions_version,Integer)
            Dim dataTable As TLSObjectVersions.SObjectVersionsDataTable = New TLSObjectVersions.SObjectVersionsDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overridable Overloads Function GetByNameAndVersionAndCompany(ByVal SObject_Name As String, ByVal SObjectVersions_version As Integer, ByVal SObject_Database As String) As TLSObjectVersions.SObjectVersionsDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(5)
            If (SObject_Name Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(SObject_Name,String)
            End If
            Me.Adapter.SelectCommand.Parameters(1).Value = CType(SObjectVersions_version,Integer)
            If (SObject_Database Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(2).Value = CType(SObject_Database,String)
            End If
            Dim dataTable As TLSObjectVersions.SObjectVersionsDataTable = New TLSObjectVersions.SObjectVersionsDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overridable Overloads Function Update(ByVal dataTable As TLSObjectVersions.SObjectVersionsDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
        '''<summary>
        '''Set or Get the transaction for the current connection - then all commands will use this transaction until changed
        '''</summary>
        Public Property SQLTransaction() As Global.System.Data.OleDb.OleDbTransaction
            Get
                Return Me.Adapter.InsertCommand.Transaction
            End Get
            Set(ByVal transaction As Global.System.Data.OleDb.OleDbTransaction)
                If transaction Is Nothing Then
                    Exit Property
                End If
                If Me._adapter Is Nothing Or Me._commandCollection Is Nothing Then
                    Me.InitAdapter()
                    If Me.m_dbtype = AldeRix.TLDBUtils.Enumerations.TLDBTYPE.FIREBIRD Then
                        AldeRix.TLDBUtils.DAL.DALUtils.PrepareSQLForFirebird(Me._adapter, Me.CommandCollection)
                    End If
                End If
                Me.Connection = transaction.Connection
                Me._adapter.AcceptChangesDuringUpdate = False
                For Each command As Global.System.Data.OleDb.OleDbCommand In Me._commandCollection
                    command.Transaction = transaction
                Next
                Me._adapter.InsertCommand.Transaction = transaction
                Me._adapter.UpdateCommand.Transaction = transaction
                Me._adapter.DeleteCommand.Transaction = transaction
            End Set
        End Property
    End Class
    
End Namespace
