' Reads and writes rows of the tblWorkshopObjects table over OLE DB. Each row links a workshop ID
' to an object ID, with an order, a plugin group, a sensitivity value and a template flag. The
' adapter, the connection and an array of nine SELECT commands are each built lazily on first
' access, and they share one connection object that the Connection setter pushes into every
' command. Each Get method points the adapter's SelectCommand at one array entry, binds its
' positional parameters and fills a new typed table. Insert, Delete and the Update overloads run
' the adapter's own INSERT, UPDATE and DELETE commands. SQLTransaction attaches one transaction to
' all commands and moves them onto that transaction's connection, so several calls can share one
' unit of work.
#Region "Imports"
Imports System.Data
Imports System.Data.OleDb
Imports System.Data.Common
Imports AldeRix.TLDBUtils
Imports AldeRix.TLDBUtils.DAL


#End Region
Namespace DAL.TLWorkshopObjectsTableAdapters
''' <summary>
''' Typed data-access component for one table. The DataObjectMethod attributes mark GetAll, Delete,
''' Insert and the two value-based Update overloads as the defaults offered to design-time data
''' binding.
''' </summary>
<Global.System.ComponentModel.DesignerCategoryAttribute("code"), _
 Global.System.ComponentModel.ToolboxItem(True), _
 Global.System.ComponentModel.DataObjectAttribute(True), _
 Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"), _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")> _
Public Class tblWorkshopObjectsTableAdapter
	Inherits Global.System.ComponentModel.Component

    ''' <summary>
    ''' Created on the first read of Adapter by InitAdapter. It holds the table mapping and the
    ''' INSERT, UPDATE and DELETE commands, while its SelectCommand is reassigned by each Get
    ''' method.
    ''' </summary>
    Private WithEvents _adapter As OleDbDataAdapter
    ''' <summary>
    ''' Shared by every command. It stays Nothing until Connection is first read or set, or until
    ''' SQLTransaction supplies the transaction's connection.
    ''' </summary>
    Private _connection As OleDbConnection
    ''' <summary>
    ''' Nine SELECT commands at indexes 0 to 8, built by InitCommandCollection. Each Get method uses
    ''' a fixed index, so reordering the entries changes what those methods return.
    ''' </summary>
    Private _commandCollection() As OleDbCommand
    ''' <summary>
    ''' Backing value for ClearBeforeFill; the constructor sets it to True.
    ''' </summary>
    Private _clearBeforeFill As Boolean
    ''' <summary>
    ''' Compared only in the SQLTransaction setter. When it holds the FIREBIRD value, the freshly
    ''' built adapter and command array are passed to DALUtils.PrepareSQLForFirebird.
    ''' </summary>
    Protected m_dbtype As TLDBUtils.Enumerations.TLDBTYPE

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
   Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Public Sub New()
        ' Nothing else is built here. Adapter, connection and commands are all created lazily by
        ' the properties below, so constructing an instance opens no connection.
        MyBase.New()
        Me.ClearBeforeFill = True
    End Sub
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private ReadOnly Property Adapter() As System.Data.OleDb.OleDbDataAdapter
        Get
            ' Lazy build: the first read runs InitAdapter, which reads Connection and so may
            ' create the connection as well.
            If (Me._adapter Is Nothing) Then
                Me.InitAdapter()
            End If
            Return Me._adapter
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
      Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Friend Property Connection() As System.Data.OleDb.OleDbConnection
        Get
            ' A connection from InitConnection has no connection string. A usable one has to come
            ' through this setter or through SQLTransaction before any command runs.
            If (Me._connection Is Nothing) Then
                Me.InitConnection()
            End If
            Return Me._connection
        End Get
        Set(ByVal value As System.Data.OleDb.OleDbConnection)
            ' Stored first so that, if reading Adapter below triggers InitAdapter, the new
            ' commands pick up this value through the Connection getter instead of an older
            ' connection.
            Me._connection = value
            ' Reading Adapter builds it if needed. SelectCommand is not set separately because it
            ' always points at one of the CommandCollection entries updated in the loop below.
            If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                Me.Adapter.InsertCommand.Connection = value
            End If
            If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                Me.Adapter.DeleteCommand.Connection = value
            End If
            If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                Me.Adapter.UpdateCommand.Connection = value
            End If
            ' Reading CommandCollection here builds the array if it does not exist yet, so after
            ' the loop all nine SELECT commands use the new connection.
            Dim i As Integer = 0
            Do While (i < Me.CommandCollection.Length)
                If (Not (Me.CommandCollection(i)) Is Nothing) Then
                    CType(Me.CommandCollection(i), System.Data.OleDb.OleDbCommand).Connection = value
                End If
                i = (i + 1)
            Loop
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
   Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Protected ReadOnly Property CommandCollection() As System.Data.OleDb.OleDbCommand()
        Get
            ' Built on first use. The entries copy Connection when they are created, so a later
            ' connection change reaches them only through the Connection setter.
            If (Me._commandCollection Is Nothing) Then
                Me.InitCommandCollection()
            End If
            Return Me._commandCollection
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
   Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Public Property ClearBeforeFill() As Boolean
        Get
            Return Me._clearBeforeFill
        End Get
        Set(ByVal value As Boolean)
            Me._clearBeforeFill = value
        End Set
    End Property
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
    Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Sub InitAdapter()
        _adapter = New System.Data.OleDb.OleDbDataAdapter()
        ' Maps the default result name "Table" used by Fill to the typed table, with each of the
        ' six columns mapped to the same name. A result column outside this list, such as
        ' Max_Order, has no mapping entry here.
        Dim tableMapping As System.Data.Common.DataTableMapping = New System.Data.Common.DataTableMapping()
        tableMapping.SourceTable = "Table"
        tableMapping.DataSetTable = "tblWorkshopObjects"
        tableMapping.ColumnMappings.Add("Workshop_ID", "Workshop_ID")
        tableMapping.ColumnMappings.Add("Object_ID", "Object_ID")
        tableMapping.ColumnMappings.Add("Object_Order", "Object_Order")
        tableMapping.ColumnMappings.Add("Object_PluginGroup", "Object_PluginGroup")
        tableMapping.ColumnMappings.Add("Item_Sensitive", "Item_Sensitive")
        tableMapping.ColumnMappings.Add("IsWorkshopTemplate", "IsWorkshopTemplate")
        Me._adapter.TableMappings.Add(tableMapping)
        ' The DELETE matches a row on all six original values, so it removes nothing if the stored
        ' row has changed since it was read. Each nullable column gets a pair of '?' markers, an
        ' IsNull flag and the value, because a plain '=' never matches NULL.
        Me._adapter.DeleteCommand = New System.Data.OleDb.OleDbCommand()
        Me._adapter.DeleteCommand.Connection = Me.Connection
        Me._adapter.DeleteCommand.CommandText = "DELETE FROM [tblWorkshopObjects] WHERE (([Workshop_ID] = ?) AND ([Object_ID] = ?)" & _
            " AND ([Object_Order] = ?) AND ((? = 1 AND [Object_PluginGroup] IS NULL) OR ([Obj" & _
            "ect_PluginGroup] = ?)) AND ((? = 1 AND [Item_Sensitive] IS NULL) OR ([Item_Sensi" & _
            "tive] = ?)) AND ((? = 1 AND [IsWorkshopTemplate] IS NULL) OR ([IsWorkshopTemplat" & _
            "e] = ?)))"
        Me._adapter.DeleteCommand.CommandType = System.Data.CommandType.Text
        ' OLE DB binds '?' markers by position, not by name. These nine parameters must therefore
        ' stay in the order of the markers above: three key values, then a flag and a value for
        ' each nullable column.
        Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Workshop_ID", System.Data.OleDb.OleDbType.BigInt, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Workshop_ID", System.Data.DataRowVersion.Original, False, Nothing))
        Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Object_ID", System.Data.OleDb.OleDbType.BigInt, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Object_ID", System.Data.DataRowVersion.Original, False, Nothing))
        Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Object_Order", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Object_Order", System.Data.DataRowVersion.Original, False, Nothing))
        ' sourceColumnNullMapping is True for the IsNull parameters, so during Adapter.Update the
        ' adapter sets them to 1 when the row's original value is null and to 0 otherwise.
        ' Example: an original Object_PluginGroup of null sends 1 and DBNull, which makes '(1 = 1
        ' AND [Object_PluginGroup] IS NULL)' true.
        Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsNull_Object_PluginGroup", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Object_PluginGroup", System.Data.DataRowVersion.Original, True, Nothing))
        Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Object_PluginGroup", System.Data.OleDb.OleDbType.BigInt, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Object_PluginGroup", System.Data.DataRowVersion.Original, False, Nothing))
        Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsNull_Item_Sensitive", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Item_Sensitive", System.Data.DataRowVersion.Original, True, Nothing))
        Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Item_Sensitive", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Item_Sensitive", System.Data.DataRowVersion.Original, False, Nothing))
        Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsNull_IsWorkshopTemplate", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "IsWorkshopTemplate", System.Data.DataRowVersion.Original, True, Nothing))
        Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_IsWorkshopTemplate", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "IsWorkshopTemplate", System.Data.DataRowVersion.Original, False, Nothing))
        ' The INSERT takes the Current version of all six columns, in the same order as its column
        ' list, and sends null values as DBNull.
        Me._adapter.InsertCommand = New System.Data.OleDb.OleDbCommand()
        Me._adapter.InsertCommand.Connection = Me.Connection
        Me._adapter.InsertCommand.CommandText = "INSERT INTO [tblWorkshopObjects] ([Workshop_ID], [Object_ID], [Object_Order], [Ob" & _
            "ject_PluginGroup], [Item_Sensitive], [IsWorkshopTemplate]) VALUES (?, ?, ?, ?, ?" & _
            ", ?)"
        Me._adapter.InsertCommand.CommandType = System.Data.CommandType.Text
        Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Workshop_ID", System.Data.OleDb.OleDbType.BigInt, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Workshop_ID", System.Data.DataRowVersion.Current, False, Nothing))
        Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Object_ID", System.Data.OleDb.OleDbType.BigInt, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Object_ID", System.Data.DataRowVersion.Current, False, Nothing))
        Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Object_Order", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Object_Order", System.Data.DataRowVersion.Current, False, Nothing))
        Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Object_PluginGroup", System.Data.OleDb.OleDbType.BigInt, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Object_PluginGroup", System.Data.DataRowVersion.Current, False, Nothing))
        Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Item_Sensitive", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Item_Sensitive", System.Data.DataRowVersion.Current, False, Nothing))
        Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsWorkshopTemplate", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "IsWorkshopTemplate", System.Data.DataRowVersion.Current, False, Nothing))
        ' The UPDATE sets all six columns from current values, then finds the row with the same
        ' original-value test as the DELETE. When that test fails, ExecuteNonQuery or
        ' Adapter.Update sees 0 affected rows.
        Me._adapter.UpdateCommand = New System.Data.OleDb.OleDbCommand()
        Me._adapter.UpdateCommand.Connection = Me.Connection
        Me._adapter.UpdateCommand.CommandText = "UPDATE [tblWorkshopObjects] SET [Workshop_ID] = ?, [Object_ID] = ?, [Object_Order" & _
            "] = ?, [Object_PluginGroup] = ?, [Item_Sensitive] = ?, [IsWorkshopTemplate] = ? " & _
            "WHERE (([Workshop_ID] = ?) AND ([Object_ID] = ?) AND ([Object_Order] = ?) AND ((" & _
            "? = 1 AND [Object_PluginGroup] IS NULL) OR ([Object_PluginGroup] = ?)) AND ((? = " & _
            "1 AND [Item_Sensitive] IS NULL) OR ([Item_Sensitive] = ?)) AND ((? = 1 AND [IsWo" & _
            "rkshopTemplate] IS NULL) OR ([IsWorkshopTemplate] = ?)))"
        Me._adapter.UpdateCommand.CommandType = System.Data.CommandType.Text
        ' Fifteen positional parameters: six current values for SET at indexes 0 to 5, three
        ' original keys at 6 to 8, then flag and value pairs at 9 to 14. The direct Update method
        ' writes to exactly these indexes.
        Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Workshop_ID", System.Data.OleDb.OleDbType.BigInt, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Workshop_ID", System.Data.DataRowVersion.Current, False, Nothing))
        Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Object_ID", System.Data.OleDb.OleDbType.BigInt, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Object_ID", System.Data.DataRowVersion.Current, False, Nothing))
        Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Object_Order", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Object_Order", System.Data.DataRowVersion.Current, False, Nothing))
        Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Object_PluginGroup", System.Data.OleDb.OleDbType.BigInt, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Object_PluginGroup", System.Data.DataRowVersion.Current, False, Nothing))
        Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Item_Sensitive", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Item_Sensitive", System.Data.DataRowVersion.Current, False, Nothing))
        Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsWorkshopTemplate", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "IsWorkshopTemplate", System.Data.DataRowVersion.Current, False, Nothing))
        Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Workshop_ID", System.Data.OleDb.OleDbType.BigInt, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Workshop_ID", System.Data.DataRowVersion.Original, False, Nothing))
        Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Object_ID", System.Data.OleDb.OleDbType.BigInt, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Object_ID", System.Data.DataRowVersion.Original, False, Nothing))
        Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Object_Order", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Object_Order", System.Data.DataRowVersion.Original, False, Nothing))
        Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsNull_Object_PluginGroup", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Object_PluginGroup", System.Data.DataRowVersion.Original, True, Nothing))
        Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Object_PluginGroup", System.Data.OleDb.OleDbType.BigInt, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Object_PluginGroup", System.Data.DataRowVersion.Original, False, Nothing))
        Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsNull_Item_Sensitive", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Item_Sensitive", System.Data.DataRowVersion.Original, True, Nothing))
        Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Item_Sensitive", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Item_Sensitive", System.Data.DataRowVersion.Original, False, Nothing))
        Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsNull_IsWorkshopTemplate", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "IsWorkshopTemplate", System.Data.DataRowVersion.Original, True, Nothing))
        Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_IsWorkshopTemplate", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "IsWorkshopTemplate", System.Data.DataRowVersion.Original, False, Nothing))
    End Sub


    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
   Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Sub InitConnection()
        ' Created with no connection string, so opening it fails until a connection string is set
        ' or until the Connection setter or SQLTransaction replaces it.
        Me._connection = New System.Data.OleDb.OleDbConnection()
    End Sub
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
   Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Sub InitCommandCollection()
        ' OleDbCommand(8) declares an upper bound of 8, so the array has nine slots, indexes 0 to
        ' 8, each filled below.
        Me._commandCollection = New System.Data.OleDb.OleDbCommand(8) {}
        Me._commandCollection(0) = New System.Data.OleDb.OleDbCommand()
        Me._commandCollection(0).Connection = Me.Connection
        ' Index 0, used by GetAll: every row, with no filter and no ORDER BY, so row order is left
        ' to the database.
        Me._commandCollection(0).CommandText = "SELECT Workshop_ID, Object_ID, Object_Order, Object_PluginGroup, Item_Sensitive, " & _
            "IsWorkshopTemplate" & vbCrLf & "FROM  tblWorkshopObjects"
        Me._commandCollection(0).CommandType = System.Data.CommandType.Text
        Me._commandCollection(1) = New System.Data.OleDb.OleDbCommand()
        Me._commandCollection(1).Connection = Me.Connection
        ' Index 1, used by GetByGroupPlugin: an exact match on workshop, object and plugin group.
        ' Because the test is '=', a DBNull group matches no row, so rows whose group is null are
        ' never returned here.
        Me._commandCollection(1).CommandText = "SELECT Workshop_ID, Object_ID, Object_Order, Object_PluginGroup, Item_Sensitive, " & _
            "IsWorkshopTemplate" & vbCrLf & "FROM  tblWorkshopObjects" & vbCrLf & "where Workshop_ID=? and Obj" & _
            "ect_ID=? and Object_PluginGroup=?"
        Me._commandCollection(1).CommandType = System.Data.CommandType.Text
        Me._commandCollection(1).Parameters.Add(New System.Data.OleDb.OleDbParameter("Workshop_ID", System.Data.OleDb.OleDbType.BigInt, 8, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Workshop_ID", System.Data.DataRowVersion.Current, False, Nothing))
        Me._commandCollection(1).Parameters.Add(New System.Data.OleDb.OleDbParameter("Object_ID", System.Data.OleDb.OleDbType.BigInt, 8, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Object_ID", System.Data.DataRowVersion.Current, False, Nothing))
        Me._commandCollection(1).Parameters.Add(New System.Data.OleDb.OleDbParameter("Object_PluginGroup", System.Data.OleDb.OleDbType.BigInt, 8, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Object_PluginGroup", System.Data.DataRowVersion.Current, False, Nothing))
        Me._commandCollection(2) = New System.Data.OleDb.OleDbCommand()
        Me._commandCollection(2).Connection = Me.Connection
        ' Index 2, used by GetByObjectID: all rows for one object across every workshop, template
        ' or not.
        Me._commandCollection(2).CommandText = "SELECT IsWorkshopTemplate, Item_Sensitive, Object_ID, Object_Order, Object_Plugin" & _
            "Group, Workshop_ID FROM tblWorkshopObjects WHERE (Object_ID = ?)"
        Me._commandCollection(2).CommandType = System.Data.CommandType.Text
        Me._commandCollection(2).Parameters.Add(New System.Data.OleDb.OleDbParameter("Object_ID", System.Data.OleDb.OleDbType.BigInt, 8, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Object_ID", System.Data.DataRowVersion.Current, False, Nothing))
        Me._commandCollection(3) = New System.Data.OleDb.OleDbCommand()
        Me._commandCollection(3).Connection = Me.Connection
        ' Index 3, used by GetByObjectIDTemplate. coalesce turns a null IsWorkshopTemplate into 0,
        ' so only rows flagged 1 count as templates. The markers take Object_ID first, then
        ' Workshop_ID.
        Me._commandCollection(3).CommandText = "SELECT Workshop_ID, Object_ID, Object_Order, Object_PluginGroup, Item_Sensitive, " & _
            "IsWorkshopTemplate" & vbCrLf & "FROM  tblWorkshopObjects" & vbCrLf & "where coalesce(IsWorkshopTemplate" & _
            ",0)=1 and Object_ID=? and Workshop_ID=?"
        Me._commandCollection(3).CommandType = System.Data.CommandType.Text
        Me._commandCollection(3).Parameters.Add(New System.Data.OleDb.OleDbParameter("Object_ID", System.Data.OleDb.OleDbType.BigInt, 8, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Object_ID", System.Data.DataRowVersion.Current, False, Nothing))
        Me._commandCollection(3).Parameters.Add(New System.Data.OleDb.OleDbParameter("Workshop_ID", System.Data.OleDb.OleDbType.BigInt, 8, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Workshop_ID", System.Data.DataRowVersion.Current, False, Nothing))
        Me._commandCollection(4) = New System.Data.OleDb.OleDbCommand()
        Me._commandCollection(4).Connection = Me.Connection
        ' Index 4, used by GetByWorkshopID: every row of one workshop, templates included,
        ' unordered.
        Me._commandCollection(4).CommandText = "SELECT IsWorkshopTemplate, Item_Sensitive, Object_ID, Object_Order, Object_Plugin" & _
            "Group, Workshop_ID FROM tblWorkshopObjects WHERE (Workshop_ID = ?) "
        Me._commandCollection(4).CommandType = System.Data.CommandType.Text
        Me._commandCollection(4).Parameters.Add(New System.Data.OleDb.OleDbParameter("Workshop_ID", System.Data.OleDb.OleDbType.BigInt, 8, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Workshop_ID", System.Data.DataRowVersion.Current, False, Nothing))
        Me._commandCollection(5) = New System.Data.OleDb.OleDbCommand()
        Me._commandCollection(5).Connection = Me.Connection
        ' Index 5, used by GetByWorkshopIDOrdered: the non-template rows (flag 0 or null) of one
        ' workshop and plugin group, sorted by Object_Order.
        Me._commandCollection(5).CommandText = "SELECT IsWorkshopTemplate, Item_Sensitive, Object_ID, Object_Order, Object_Plugin" & _
            "Group, Workshop_ID FROM tblWorkshopObjects WHERE (Workshop_ID = ?) AND (Object_Pl" & _
            "uginGroup = ?) and  coalesce(IsWorkshopTemplate,0)=0 ORDER BY Object_Order"
        Me._commandCollection(5).CommandType = System.Data.CommandType.Text
        Me._commandCollection(5).Parameters.Add(New System.Data.OleDb.OleDbParameter("Workshop_ID", System.Data.OleDb.OleDbType.BigInt, 8, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Workshop_ID", System.Data.DataRowVersion.Current, False, Nothing))
        Me._commandCollection(5).Parameters.Add(New System.Data.OleDb.OleDbParameter("Object_PluginGroup", System.Data.OleDb.OleDbType.BigInt, 8, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Object_PluginGroup", System.Data.DataRowVersion.Current, False, Nothing))
        Me._commandCollection(6) = New System.Data.OleDb.OleDbCommand()
        Me._commandCollection(6).Connection = Me.Connection
        ' Index 6, used by GetByWorkshopObject: the non-template rows that pair one workshop with
        ' one object.
        Me._commandCollection(6).CommandText = "SELECT IsWorkshopTemplate, Item_Sensitive, Object_ID, Object_Order, Object_Plugin" & _
            "Group, Workshop_ID FROM tblWorkshopObjects WHERE (Workshop_ID = ?) AND (Object_ID" & _
            " = ?) and coalesce(IsWorkshopTemplate,0)=0"
        Me._commandCollection(6).CommandType = System.Data.CommandType.Text
        Me._commandCollection(6).Parameters.Add(New System.Data.OleDb.OleDbParameter("Workshop_ID", System.Data.OleDb.OleDbType.BigInt, 8, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Workshop_ID", System.Data.DataRowVersion.Current, False, Nothing))
        Me._commandCollection(6).Parameters.Add(New System.Data.OleDb.OleDbParameter("Object_ID", System.Data.OleDb.OleDbType.BigInt, 8, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Object_ID", System.Data.DataRowVersion.Current, False, Nothing))
        Me._commandCollection(7) = New System.Data.OleDb.OleDbCommand()
        Me._commandCollection(7).Connection = Me.Connection
        ' Index 7, used by GetMaxOrder: one aggregate column, Max_Order. An aggregate without
        ' GROUP BY yields exactly one row. If no row matches, for example a workshop with no
        ' objects in that group, Max_Order is NULL rather than 0.
        Me._commandCollection(7).CommandText = "SELECT     MAX(Object_Order) AS Max_Order" & vbCrLf & "FROM         tblWorkshopObjects" & vbCrLf & "W" & _
            "here Workshop_ID = ? and Object_PluginGroup=?"
        Me._commandCollection(7).CommandType = System.Data.CommandType.Text
        Me._commandCollection(7).Parameters.Add(New System.Data.OleDb.OleDbParameter("Workshop_ID", System.Data.OleDb.OleDbType.BigInt, 8, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Workshop_ID", System.Data.DataRowVersion.Current, False, Nothing))
        Me._commandCollection(7).Parameters.Add(New System.Data.OleDb.OleDbParameter("Object_PluginGroup", System.Data.OleDb.OleDbType.BigInt, 8, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Object_PluginGroup", System.Data.DataRowVersion.Current, False, Nothing))
        Me._commandCollection(8) = New System.Data.OleDb.OleDbCommand()
        Me._commandCollection(8).Connection = Me.Connection
        ' Index 8, used by GetTemplateOrdered: the template rows of one workshop sorted by
        ' Object_Order. It mirrors index 5 but has no group filter.
        Me._commandCollection(8).CommandText = "SELECT     IsWorkshopTemplate, Item_Sensitive, Object_ID, Object_Order, Object_Pl" & _
            "uginGroup, Workshop_ID" & vbCrLf & "FROM         tblWorkshopObjects" & vbCrLf & "WHERE     (COALE" & _
            "SCE (IsWorkshopTemplate, 0) = 1) AND (Workshop_ID = ?)" & vbCrLf & "ORDER BY Objec" & _
            "t_Order"
        Me._commandCollection(8).CommandType = System.Data.CommandType.Text
        Me._commandCollection(8).Parameters.Add(New System.Data.OleDb.OleDbParameter("Workshop_ID", System.Data.OleDb.OleDbType.BigInt, 8, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Workshop_ID", System.Data.DataRowVersion.Current, False, Nothing))
    End Sub
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
   Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
   Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
   Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], True)> _
    Public Overloads Overridable Function GetAll() As TLWorkshopObjects.tblWorkshopObjectsDataTable
        ' Every Get method follows this pattern: point SelectCommand at its array entry, bind
        ' values, fill a new empty typed table and return it, so a result never holds rows from an
        ' earlier call. Fill opens a closed connection and closes it afterwards, but leaves an
        ' already open one open.
        Me.Adapter.SelectCommand = Me.CommandCollection(0)
        Dim dataTable As TLWorkshopObjects.tblWorkshopObjectsDataTable = New TLWorkshopObjects.tblWorkshopObjectsDataTable()
        Me.Adapter.Fill(dataTable)
        Return dataTable
    End Function
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
   Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
   Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
   Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Overloads Overridable Function GetByGroupPlugin(ByVal Workshop_ID As Long, ByVal Object_ID As Long, ByVal Object_PluginGroup As Global.System.Nullable(Of Long)) As TLWorkshopObjects.tblWorkshopObjectsDataTable
        Me.Adapter.SelectCommand = Me.CommandCollection(1)
        ' The values go into Parameters 0 to 2 in the order of the markers: Workshop_ID,
        ' Object_ID, Object_PluginGroup.
        Me.Adapter.SelectCommand.Parameters(0).Value = CType(Workshop_ID, Long)
        Me.Adapter.SelectCommand.Parameters(1).Value = CType(Object_ID, Long)
        If (Object_PluginGroup.HasValue = True) Then
            Me.Adapter.SelectCommand.Parameters(2).Value = CType(Object_PluginGroup.Value, Long)
        Else
            ' A missing group is sent as DBNull. With this query's '=' test that yields an empty
            ' table.
            Me.Adapter.SelectCommand.Parameters(2).Value = System.DBNull.Value
        End If
        Dim dataTable As TLWorkshopObjects.tblWorkshopObjectsDataTable = New TLWorkshopObjects.tblWorkshopObjectsDataTable()
        Me.Adapter.Fill(dataTable)
        Return dataTable
    End Function
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
   Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
   Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
   Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Overloads Overridable Function GetByObjectID(ByVal Object_ID As Long) As TLWorkshopObjects.tblWorkshopObjectsDataTable
        Me.Adapter.SelectCommand = Me.CommandCollection(2)
        ' The only marker in command 2 is Object_ID, so the only value sits at index 0.
        Me.Adapter.SelectCommand.Parameters(0).Value = CType(Object_ID, Long)
        Dim dataTable As TLWorkshopObjects.tblWorkshopObjectsDataTable = New TLWorkshopObjects.tblWorkshopObjectsDataTable()
        Me.Adapter.Fill(dataTable)
        Return dataTable
    End Function
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
   Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
   Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
   Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Overloads Overridable Function GetByObjectIDTemplate(ByVal Object_ID As Long, ByVal Workshop_ID As Long) As TLWorkshopObjects.tblWorkshopObjectsDataTable
        Me.Adapter.SelectCommand = Me.CommandCollection(3)
        ' Object_ID goes to index 0 and Workshop_ID to index 1, the reverse of most other methods,
        ' because the markers in command 3 appear in that order.
        Me.Adapter.SelectCommand.Parameters(0).Value = CType(Object_ID, Long)
        Me.Adapter.SelectCommand.Parameters(1).Value = CType(Workshop_ID, Long)
        Dim dataTable As TLWorkshopObjects.tblWorkshopObjectsDataTable = New TLWorkshopObjects.tblWorkshopObjectsDataTable()
        Me.Adapter.Fill(dataTable)
        Return dataTable
    End Function
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
   Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
   Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
   Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Overloads Overridable Function GetByWorkshopID(ByVal Workshop_ID As Long) As TLWorkshopObjects.tblWorkshopObjectsDataTable
        Me.Adapter.SelectCommand = Me.CommandCollection(4)
        ' Binds the single Workshop_ID marker of command 4. Template and non-template rows both
        ' come back.
        Me.Adapter.SelectCommand.Parameters(0).Value = CType(Workshop_ID, Long)
        Dim dataTable As TLWorkshopObjects.tblWorkshopObjectsDataTable = New TLWorkshopObjects.tblWorkshopObjectsDataTable()
        Me.Adapter.Fill(dataTable)
        Return dataTable
    End Function
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
   Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
   Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
   Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Overloads Overridable Function GetByWorkshopIDOrdered(ByVal Workshop_ID As Long, ByVal Object_PluginGroup As Global.System.Nullable(Of Long)) As TLWorkshopObjects.tblWorkshopObjectsDataTable
        Me.Adapter.SelectCommand = Me.CommandCollection(5)
        ' Workshop_ID fills the first marker of command 5 and the group fills the second.
        Me.Adapter.SelectCommand.Parameters(0).Value = CType(Workshop_ID, Long)
        If (Object_PluginGroup.HasValue = True) Then
            Me.Adapter.SelectCommand.Parameters(1).Value = CType(Object_PluginGroup.Value, Long)
        Else
            ' A missing group becomes DBNull, which the '=' test in command 5 never matches, so
            ' the returned table is empty.
            Me.Adapter.SelectCommand.Parameters(1).Value = System.DBNull.Value
        End If
        Dim dataTable As TLWorkshopObjects.tblWorkshopObjectsDataTable = New TLWorkshopObjects.tblWorkshopObjectsDataTable()
        Me.Adapter.Fill(dataTable)
        Return dataTable
    End Function
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
   Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
   Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
   Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Overloads Overridable Function GetByWorkshopObject(ByVal Workshop_ID As Long, ByVal Object_ID As Long) As TLWorkshopObjects.tblWorkshopObjectsDataTable
        Me.Adapter.SelectCommand = Me.CommandCollection(6)
        ' Workshop_ID then Object_ID, following the marker order of command 6.
        Me.Adapter.SelectCommand.Parameters(0).Value = CType(Workshop_ID, Long)
        Me.Adapter.SelectCommand.Parameters(1).Value = CType(Object_ID, Long)
        Dim dataTable As TLWorkshopObjects.tblWorkshopObjectsDataTable = New TLWorkshopObjects.tblWorkshopObjectsDataTable()
        Me.Adapter.Fill(dataTable)
        Return dataTable
    End Function
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
   Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
   Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
   Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Overloads Overridable Function GetMaxOrder(ByVal Workshop_ID As Long, ByVal Object_PluginGroup As Global.System.Nullable(Of Long)) As TLWorkshopObjects.tblWorkshopObjectsDataTable
        ' Unlike the other Get methods, the query behind this one returns a single Max_Order
        ' column instead of the six table columns. That name has no entry in the table mapping
        ' built in InitAdapter.
        Me.Adapter.SelectCommand = Me.CommandCollection(7)
        Me.Adapter.SelectCommand.Parameters(0).Value = CType(Workshop_ID, Long)
        If (Object_PluginGroup.HasValue = True) Then
            Me.Adapter.SelectCommand.Parameters(1).Value = CType(Object_PluginGroup.Value, Long)
        Else
            ' As in the other group filters, Nothing becomes DBNull and no row matches, so the
            ' single result row carries a NULL Max_Order.
            Me.Adapter.SelectCommand.Parameters(1).Value = System.DBNull.Value
        End If
        Dim dataTable As TLWorkshopObjects.tblWorkshopObjectsDataTable = New TLWorkshopObjects.tblWorkshopObjectsDataTable()
        Me.Adapter.Fill(dataTable)
        Return dataTable
    End Function
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
   Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
   Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
   Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Overloads Overridable Function GetTemplateOrdered(ByVal Workshop_ID As Long) As TLWorkshopObjects.tblWorkshopObjectsDataTable
        ' Binds the one Workshop_ID marker of command 8. Only rows whose flag is 1 are returned,
        ' in Object_Order order.
        Me.Adapter.SelectCommand = Me.CommandCollection(8)
        Me.Adapter.SelectCommand.Parameters(0).Value = CType(Workshop_ID, Long)
        Dim dataTable As TLWorkshopObjects.tblWorkshopObjectsDataTable = New TLWorkshopObjects.tblWorkshopObjectsDataTable()
        Me.Adapter.Fill(dataTable)
        Return dataTable
    End Function
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
   Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
   Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")> _
    Public Overloads Overridable Function Update(ByVal dataTable As TLWorkshopObjects.tblWorkshopObjectsDataTable) As Integer
        ' Sends every added, modified and deleted row through the INSERT, UPDATE and DELETE
        ' commands, binding each parameter from the row's Current or Original value, and returns
        ' the number of rows affected. If an UPDATE or DELETE affects 0 rows, the adapter raises
        ' DBConcurrencyException by default.
        Return Me.Adapter.Update(dataTable)
    End Function
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
   Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
   Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")> _
    Public Overloads Overridable Function Update(ByVal dataSet As TLWorkshopObjects) As Integer
        ' Works on the DataSet's table named tblWorkshopObjects, the same name the table mapping
        ' targets.
        Return Me.Adapter.Update(dataSet, "tblWorkshopObjects")
    End Function
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
   Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
   Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")> _
    Public Overloads Overridable Function Update(ByVal dataRow As Global.System.Data.DataRow) As Integer
        ' Wraps the single row in an array for the row-array overload of Adapter.Update. An
        ' Unchanged row produces no command and a result of 0.
        Return Me.Adapter.Update(New Global.System.Data.DataRow() {dataRow})
    End Function
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
   Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
   Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")> _
    Public Overloads Overridable Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
        ' Only the given rows are sent, each according to its RowState. Other changed rows in the
        ' same table stay pending.
        Return Me.Adapter.Update(dataRows)
    End Function
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
     Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Delete, True)> _
    Public Overloads Overridable Function Delete(ByVal Original_Workshop_ID As Long, ByVal Original_Object_ID As Long, ByVal Original_Object_Order As Integer, ByVal Original_Object_PluginGroup As Global.System.Nullable(Of Long), ByVal Original_Item_Sensitive As Global.System.Nullable(Of Short), ByVal Original_IsWorkshopTemplate As Global.System.Nullable(Of Boolean)) As Integer
        ' Deletes without a DataRow. The caller supplies the original values, which must equal
        ' what is stored or nothing is removed.
        Me.Adapter.DeleteCommand.Parameters(0).Value = CType(Original_Workshop_ID, Long)
        Me.Adapter.DeleteCommand.Parameters(1).Value = CType(Original_Object_ID, Long)
        Me.Adapter.DeleteCommand.Parameters(2).Value = CType(Original_Object_Order, Integer)
        ' Flag and value pair. With a value, flag 0 disables the IS NULL branch so only
        ' '[Object_PluginGroup] = value' can match. With Nothing, flag 1 and DBNull make only the
        ' IS NULL branch true. Example: passing 42 sends 0 and 42; passing Nothing sends 1 and
        ' DBNull.
        If (Original_Object_PluginGroup.HasValue = True) Then
            Me.Adapter.DeleteCommand.Parameters(3).Value = CType(0, Object)
            Me.Adapter.DeleteCommand.Parameters(4).Value = CType(Original_Object_PluginGroup.Value, Long)
        Else
            Me.Adapter.DeleteCommand.Parameters(3).Value = CType(1, Object)
            Me.Adapter.DeleteCommand.Parameters(4).Value = System.DBNull.Value
        End If
        ' Same flag and value scheme for Item_Sensitive, at indexes 5 and 6.
        If (Original_Item_Sensitive.HasValue = True) Then
            Me.Adapter.DeleteCommand.Parameters(5).Value = CType(0, Object)
            Me.Adapter.DeleteCommand.Parameters(6).Value = CType(Original_Item_Sensitive.Value, Short)
        Else
            Me.Adapter.DeleteCommand.Parameters(5).Value = CType(1, Object)
            Me.Adapter.DeleteCommand.Parameters(6).Value = System.DBNull.Value
        End If
        ' Same scheme for IsWorkshopTemplate, at indexes 7 and 8.
        If (Original_IsWorkshopTemplate.HasValue = True) Then
            Me.Adapter.DeleteCommand.Parameters(7).Value = CType(0, Object)
            Me.Adapter.DeleteCommand.Parameters(8).Value = CType(Original_IsWorkshopTemplate.Value, Boolean)
        Else
            Me.Adapter.DeleteCommand.Parameters(7).Value = CType(1, Object)
            Me.Adapter.DeleteCommand.Parameters(8).Value = System.DBNull.Value
        End If
        ' Remembers whether the connection was closed so the Finally block can restore that state.
        ' A connection opened by the caller, for instance under SQLTransaction, is left open.
        Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.DeleteCommand.Connection.State
        ' ConnectionState is a flag set, so the Open bit is tested with And rather than with plain
        ' equality.
        If ((Me.Adapter.DeleteCommand.Connection.State And Global.System.Data.ConnectionState.Open) _
                    <> Global.System.Data.ConnectionState.Open) Then
            Me.Adapter.DeleteCommand.Connection.Open()
        End If
        Try
            ' ExecuteNonQuery returns the number of rows removed: 1 for an exact match of a unique
            ' row, 0 when any original value differs.
            Dim returnValue As Integer = Me.Adapter.DeleteCommand.ExecuteNonQuery
            Return returnValue
        Finally
            ' Closes only a connection that was Closed before the call, so the original state is
            ' restored even when ExecuteNonQuery throws.
            If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                Me.Adapter.DeleteCommand.Connection.Close()
            End If
        End Try
    End Function
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
   Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
   Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
   Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, True)> _
    Public Overloads Overridable Function Insert(ByVal Workshop_ID As Long, ByVal Object_ID As Long, ByVal Object_Order As Integer, ByVal Object_PluginGroup As Global.System.Nullable(Of Long), ByVal Item_Sensitive As Global.System.Nullable(Of Short), ByVal IsWorkshopTemplate As Global.System.Nullable(Of Boolean)) As Integer
        ' Parameters 0 to 5 follow the INSERT's column order. Nothing here generates key values,
        ' so the caller provides Workshop_ID, Object_ID and Object_Order.
        Me.Adapter.InsertCommand.Parameters(0).Value = CType(Workshop_ID, Long)
        Me.Adapter.InsertCommand.Parameters(1).Value = CType(Object_ID, Long)
        Me.Adapter.InsertCommand.Parameters(2).Value = CType(Object_Order, Integer)
        ' Nothing for any nullable argument is sent as DBNull and stores NULL in that column.
        If (Object_PluginGroup.HasValue = True) Then
            Me.Adapter.InsertCommand.Parameters(3).Value = CType(Object_PluginGroup.Value, Long)
        Else
            Me.Adapter.InsertCommand.Parameters(3).Value = System.DBNull.Value
        End If
        If (Item_Sensitive.HasValue = True) Then
            Me.Adapter.InsertCommand.Parameters(4).Value = CType(Item_Sensitive.Value, Short)
        Else
            Me.Adapter.InsertCommand.Parameters(4).Value = System.DBNull.Value
        End If
        If (IsWorkshopTemplate.HasValue = True) Then
            Me.Adapter.InsertCommand.Parameters(5).Value = CType(IsWorkshopTemplate.Value, Boolean)
        Else
            Me.Adapter.InsertCommand.Parameters(5).Value = System.DBNull.Value
        End If
        ' Uses the same open-if-closed pattern as Delete: close afterwards only what this method
        ' opened.
        Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
        If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open) _
                    <> Global.System.Data.ConnectionState.Open) Then
            Me.Adapter.InsertCommand.Connection.Open()
        End If
        Try
            ' Returns the affected-row count. A database error propagates as an exception once the
            ' Finally block has restored the connection state.
            Dim returnValue As Integer = Me.Adapter.InsertCommand.ExecuteNonQuery
            Return returnValue
        Finally
            If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                Me.Adapter.InsertCommand.Connection.Close()
            End If
        End Try
    End Function
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
   Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
   Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
   Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, True)> _
    Public Overloads Overridable Function Update(ByVal Workshop_ID As Long, ByVal Object_ID As Long, ByVal Object_Order As Integer, ByVal Object_PluginGroup As Global.System.Nullable(Of Long), ByVal Item_Sensitive As Global.System.Nullable(Of Short), ByVal IsWorkshopTemplate As Global.System.Nullable(Of Boolean), ByVal Original_Workshop_ID As Long, ByVal Original_Object_ID As Long, ByVal Original_Object_Order As Integer, ByVal Original_Object_PluginGroup As Global.System.Nullable(Of Long), ByVal Original_Item_Sensitive As Global.System.Nullable(Of Short), ByVal Original_IsWorkshopTemplate As Global.System.Nullable(Of Boolean)) As Integer
        ' New values go to indexes 0 to 5 and originals to 6 to 14. Swapping the two groups would
        ' match a different row or write the wrong values.
        Me.Adapter.UpdateCommand.Parameters(0).Value = CType(Workshop_ID, Long)
        Me.Adapter.UpdateCommand.Parameters(1).Value = CType(Object_ID, Long)
        Me.Adapter.UpdateCommand.Parameters(2).Value = CType(Object_Order, Integer)
        If (Object_PluginGroup.HasValue = True) Then
            Me.Adapter.UpdateCommand.Parameters(3).Value = CType(Object_PluginGroup.Value, Long)
        Else
            Me.Adapter.UpdateCommand.Parameters(3).Value = System.DBNull.Value
        End If
        If (Item_Sensitive.HasValue = True) Then
            Me.Adapter.UpdateCommand.Parameters(4).Value = CType(Item_Sensitive.Value, Short)
        Else
            Me.Adapter.UpdateCommand.Parameters(4).Value = System.DBNull.Value
        End If
        If (IsWorkshopTemplate.HasValue = True) Then
            Me.Adapter.UpdateCommand.Parameters(5).Value = CType(IsWorkshopTemplate.Value, Boolean)
        Else
            Me.Adapter.UpdateCommand.Parameters(5).Value = System.DBNull.Value
        End If
        Me.Adapter.UpdateCommand.Parameters(6).Value = CType(Original_Workshop_ID, Long)
        Me.Adapter.UpdateCommand.Parameters(7).Value = CType(Original_Object_ID, Long)
        Me.Adapter.UpdateCommand.Parameters(8).Value = CType(Original_Object_Order, Integer)
        ' Same flag and value scheme as in Delete, using indexes 9 to 14 for the three nullable
        ' originals.
        If (Original_Object_PluginGroup.HasValue = True) Then
            Me.Adapter.UpdateCommand.Parameters(9).Value = CType(0, Object)
            Me.Adapter.UpdateCommand.Parameters(10).Value = CType(Original_Object_PluginGroup.Value, Long)
        Else
            Me.Adapter.UpdateCommand.Parameters(9).Value = CType(1, Object)
            Me.Adapter.UpdateCommand.Parameters(10).Value = System.DBNull.Value
        End If
        If (Original_Item_Sensitive.HasValue = True) Then
            Me.Adapter.UpdateCommand.Parameters(11).Value = CType(0, Object)
            Me.Adapter.UpdateCommand.Parameters(12).Value = CType(Original_Item_Sensitive.Value, Short)
        Else
            Me.Adapter.UpdateCommand.Parameters(11).Value = CType(1, Object)
            Me.Adapter.UpdateCommand.Parameters(12).Value = System.DBNull.Value
        End If
        If (Original_IsWorkshopTemplate.HasValue = True) Then
            Me.Adapter.UpdateCommand.Parameters(13).Value = CType(0, Object)
            Me.Adapter.UpdateCommand.Parameters(14).Value = CType(Original_IsWorkshopTemplate.Value, Boolean)
        Else
            Me.Adapter.UpdateCommand.Parameters(13).Value = CType(1, Object)
            Me.Adapter.UpdateCommand.Parameters(14).Value = System.DBNull.Value
        End If
        ' Same connection handling as Delete and Insert, so a connection opened by the caller
        ' stays open.
        Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.UpdateCommand.Connection.State
        If ((Me.Adapter.UpdateCommand.Connection.State And Global.System.Data.ConnectionState.Open) _
                    <> Global.System.Data.ConnectionState.Open) Then
            Me.Adapter.UpdateCommand.Connection.Open()
        End If
        Try
            ' Returns 0 when the stored row no longer matches every original value, which lets the
            ' caller detect a row that was changed or deleted in the meantime.
            Dim returnValue As Integer = Me.Adapter.UpdateCommand.ExecuteNonQuery
            Return returnValue
        Finally
            If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                Me.Adapter.UpdateCommand.Connection.Close()
            End If
        End Try
    End Function
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
   Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
   Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
   Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, True)> _
    Public Overloads Overridable Function Update(ByVal Object_Order As Integer, ByVal Object_PluginGroup As Global.System.Nullable(Of Long), ByVal Item_Sensitive As Global.System.Nullable(Of Short), ByVal IsWorkshopTemplate As Global.System.Nullable(Of Boolean), ByVal Original_Workshop_ID As Long, ByVal Original_Object_ID As Long, ByVal Original_Object_Order As Integer, ByVal Original_Object_PluginGroup As Global.System.Nullable(Of Long), ByVal Original_Item_Sensitive As Global.System.Nullable(Of Short), ByVal Original_IsWorkshopTemplate As Global.System.Nullable(Of Boolean)) As Integer
        ' Keeps the key pair unchanged by passing Original_Workshop_ID and Original_Object_ID as
        ' both the new and the original values. Example: Object_Order 3 with originals workshop 7,
        ' object 12 and order 2 sets the order to 3 on that row and leaves workshop 7 and object
        ' 12 in place.
        Return Me.Update(Original_Workshop_ID, Original_Object_ID, Object_Order, Object_PluginGroup, Item_Sensitive, IsWorkshopTemplate, Original_Workshop_ID, Original_Object_ID, Original_Object_Order, Original_Object_PluginGroup, Original_Item_Sensitive, Original_IsWorkshopTemplate)
    End Function


    ''' <summary>
    ''' Applies one OleDbTransaction to all commands. Reading it returns the INSERT command's
    ''' transaction, building the adapter first if needed, and gives Nothing until a transaction has
    ''' been set.
    ''' </summary>
    Public Property SQLTransaction() As System.Data.OleDb.OleDbTransaction
        Get
            Return Adapter.InsertCommand.Transaction

        End Get
        Set(ByVal value As System.Data.OleDb.OleDbTransaction)
            ' Setting Nothing changes nothing: the commands keep any transaction already attached.
            If value Is Nothing Then
            Else
                ' Builds the adapter when either the adapter or the command array is missing. In
                ' the FIREBIRD case, reading CommandCollection for the call also builds the array.
                If (_adapter Is Nothing) Or (_commandCollection Is Nothing) Then
                    Me.InitAdapter()
                    If m_dbtype = TLDBUtils.Enumerations.TLDBTYPE.FIREBIRD Then DALUtils.PrepareSQLForFirebird(_adapter, CommandCollection)
                End If
                ' Goes through the Connection setter, which moves the adapter commands and every
                ' SELECT command onto the transaction's connection. It also builds the array if it
                ' is still missing, so the loop below always has nine commands to visit.
                Me.Connection = value.Connection
                ' After Adapter.Update the rows keep their Added, Modified or Deleted state
                ' instead of being accepted. Their changes therefore stay pending if the
                ' transaction is rolled back, and accepting them is left to the caller, for
                ' example after a commit.
                _adapter.AcceptChangesDuringUpdate = False
                Dim cmd As System.Data.OleDb.OleDbCommand
                ' A command that runs on a connection with a pending local transaction must carry
                ' that transaction. So every SELECT command receives it here, and the three
                ' adapter commands receive it below.
                For Each cmd In _commandCollection
                    cmd.Transaction = value
                Next
                _adapter.InsertCommand.Transaction = value
                _adapter.UpdateCommand.Transaction = value
                _adapter.DeleteCommand.Transaction = value


            End If
        End Set
    End Property

End Class
End Namespace
