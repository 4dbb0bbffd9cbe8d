Option Strict Off
Option Explicit On

Namespace DAL.TLMailFoldersTableAdapters
    
    <System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.ComponentModel.ToolboxItem(true),  _
     System.ComponentModel.DataObjectAttribute(true),  _
     System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Class tblMailFoldersTableAdapter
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
            tableMapping.DataSetTable = "tblMailFolders"
            tableMapping.ColumnMappings.Add("Folder_ID", "Folder_ID")
            tableMapping.ColumnMappings.Add("Folder_Name", "Folder_Name")
            tableMapping.ColumnMappings.Add("Folder_Parent_ID", "Folder_Parent_ID")
            tableMapping.ColumnMappings.Add("Folder_Owner_User_ID", "Folder_Owner_User_ID")
            tableMapping.ColumnMappings.Add("Folder_Workshop_ID", "Folder_Workshop_ID")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New System.Data.OleDb.OleDbCommand
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [tblMailFolders] WHERE (([Folder_ID] = ?))"
            Me._adapter.DeleteCommand.CommandType = System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Folder_ID", System.Data.OleDb.OleDbType.BigInt, 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Folder_ID", System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.InsertCommand = New System.Data.OleDb.OleDbCommand
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [tblMailFolders] ([Folder_Name], [Folder_Parent_ID], [Folder_Owner_Us"& _ 
                "er_ID], [Folder_Workshop_ID]) VALUES (?, ?, ?, ?)"
            Me._adapter.InsertCommand.CommandType = System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Folder_Name", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Folder_Name", System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Folder_Parent_ID", System.Data.OleDb.OleDbType.BigInt, 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Folder_Parent_ID", System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Folder_Owner_User_ID", System.Data.OleDb.OleDbType.BigInt, 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Folder_Owner_User_ID", System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Folder_Workshop_ID", System.Data.OleDb.OleDbType.BigInt, 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Folder_Workshop_ID", System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand = New System.Data.OleDb.OleDbCommand
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE [tblMailFolders] SET [Folder_Name] = ?, [Folder_Parent_ID] = ?, [Folder_Ow"& _ 
                "ner_User_ID] = ?, [Folder_Workshop_ID] = ? WHERE (([Folder_ID] = ?))"
            Me._adapter.UpdateCommand.CommandType = System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Folder_Name", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Folder_Name", System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Folder_Parent_ID", System.Data.OleDb.OleDbType.BigInt, 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Folder_Parent_ID", System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Folder_Owner_User_ID", System.Data.OleDb.OleDbType.BigInt, 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Folder_Owner_User_ID", System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Folder_Workshop_ID", System.Data.OleDb.OleDbType.BigInt, 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Folder_Workshop_ID", System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Folder_ID", System.Data.OleDb.OleDbType.BigInt, 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Folder_ID", System.Data.DataRowVersion.Original, false, Nothing))
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New System.Data.OleDb.OleDbConnection
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New System.Data.OleDb.OleDbCommand(6) {}
            Me._commandCollection(0) = New System.Data.OleDb.OleDbCommand
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT     Folder_ID, Folder_Name, Folder_Parent_ID, Folder_Owner_User_ID, Fol"& _ 
                "der_Workshop_ID"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM         tblMailFolders"
            Me._commandCollection(0).CommandType = System.Data.CommandType.Text
            Me._commandCollection(1) = New System.Data.OleDb.OleDbCommand
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "DELETE FROM tblMailFolders"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHERE     "& _ 
                "(Folder_Workshop_ID = ?) AND (Folder_Owner_User_ID = ?)"
            Me._commandCollection(1).CommandType = System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New System.Data.OleDb.OleDbParameter("Folder_Workshop_ID", System.Data.OleDb.OleDbType.BigInt, 8, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Folder_Workshop_ID", System.Data.DataRowVersion.Original, false, Nothing))
            Me._commandCollection(1).Parameters.Add(New System.Data.OleDb.OleDbParameter("Folder_Owner_User_ID", System.Data.OleDb.OleDbType.BigInt, 8, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Folder_Owner_User_ID", System.Data.DataRowVersion.Original, false, Nothing))
            Me._commandCollection(2) = New System.Data.OleDb.OleDbCommand
            Me._commandCollection(2).Connection = Me.Connection
            Me._commandCollection(2).CommandText = "SELECT Folder_ID, Folder_Name, Folder_Owner_User_ID, Folder_Parent_ID, Folder_Wo"& _ 
                "rkshop_ID FROM tblMailFolders WHERE (Folder_ID = ?)"
            Me._commandCollection(2).CommandType = System.Data.CommandType.Text
            Me._commandCollection(2).Parameters.Add(New System.Data.OleDb.OleDbParameter("Folder_ID", System.Data.OleDb.OleDbType.BigInt, 8, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Folder_ID", System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(3) = New System.Data.OleDb.OleDbCommand
            Me._commandCollection(3).Connection = Me.Connection
            Me._commandCollection(3).CommandText = "SELECT Folder_ID, Folder_Name, Folder_Owner_User_ID, Folder_Parent_ID, Folder_Wo"& _ 
                "rkshop_ID FROM tblMailFolders WHERE (Folder_Workshop_ID = ?)"
            Me._commandCollection(3).CommandType = System.Data.CommandType.Text
            Me._commandCollection(3).Parameters.Add(New System.Data.OleDb.OleDbParameter("Folder_Workshop_ID", System.Data.OleDb.OleDbType.BigInt, 8, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Folder_Workshop_ID", System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(4) = New System.Data.OleDb.OleDbCommand
            Me._commandCollection(4).Connection = Me.Connection
            Me._commandCollection(4).CommandText = "SELECT Folder_ID, Folder_Name, Folder_Owner_User_ID, Folder_Parent_ID, Folder_Wo"& _ 
                "rkshop_ID FROM tblMailFolders WHERE (Folder_Workshop_ID = ?) AND (Folder_Name ="& _ 
                " ?)"
            Me._commandCollection(4).CommandType = System.Data.CommandType.Text
            Me._commandCollection(4).Parameters.Add(New System.Data.OleDb.OleDbParameter("Folder_Workshop_ID", System.Data.OleDb.OleDbType.BigInt, 8, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Folder_Workshop_ID", System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(4).Parameters.Add(New System.Data.OleDb.OleDbParameter("Folder_Name", System.Data.OleDb.OleDbType.WChar, 100, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Folder_Name", System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(5) = New System.Data.OleDb.OleDbCommand
            Me._commandCollection(5).Connection = Me.Connection
            Me._commandCollection(5).CommandText = "SELECT Folder_ID, Folder_Name, Folder_Owner_User_ID, Folder_Parent_ID, Folder_Wo"& _ 
                "rkshop_ID FROM tblMailFolders WHERE (Folder_Workshop_ID = ?) AND (Folder_Owner_U"& _ 
                "ser_ID = ?)"
            Me._commandCollection(5).CommandType = System.Data.CommandType.Text
            Me._commandCollection(5).Parameters.Add(New System.Data.OleDb.OleDbParameter("Folder_Workshop_ID", System.Data.OleDb.OleDbType.BigInt, 8, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Folder_Workshop_ID", System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(5).Parameters.Add(New System.Data.OleDb.OleDbParameter("Folder_Owner_User_ID", System.Data.OleDb.OleDbType.BigInt, 8, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Folder_Owner_User_ID", System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(6) = New System.Data.OleDb.OleDbCommand
            Me._commandCollection(6).Connection = Me.Connection
            Me._commandCollection(6).CommandText = "SELECT Folder_ID, Folder_Name, Folder_Owner_User_ID, Folder_Parent_ID, Folder_Wo"& _ 
                "rkshop_ID FROM tblMailFolders WHERE (Folder_Owner_User_ID = ?) AND (Folder_Works"& _ 
                "hop_ID = ?) AND (Folder_Name <> 'Sent Messages')"
            Me._commandCollection(6).CommandType = System.Data.CommandType.Text
            Me._commandCollection(6).Parameters.Add(New System.Data.OleDb.OleDbParameter("Folder_Owner_User_ID", System.Data.OleDb.OleDbType.BigInt, 8, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Folder_Owner_User_ID", System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(6).Parameters.Add(New System.Data.OleDb.OleDbParameter("Folder_Workshop_ID", System.Data.OleDb.OleDbType.BigInt, 8, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Folder_Workshop_ID", System.Data.DataRowVersion.Current, false, Nothing))
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], true)>  _
        Protected Overridable Function GetAll() As TLMailFolders.tblMailFoldersDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As TLMailFolders.tblMailFoldersDataTable = New TLMailFolders.tblMailFoldersDataTable
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Protected Overridable Function GetByID(ByVal Folder_ID As Long) As TLMailFolders.tblMailFoldersDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(2)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(Folder_ID,Long)
            Dim dataTable As TLMailFolders.tblMailFoldersDataTable = New TLMailFolders.tblMailFoldersDataTable
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Protected Overridable Function GetByWorkshopID(ByVal Folder_Workshop_ID As System.Nullable(Of Long)) As TLMailFolders.tblMailFoldersDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(3)
            If (Folder_Workshop_ID.HasValue = True) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(Folder_Workshop_ID.Value,Long)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = System.DBNull.Value
            End If
            Dim dataTable As TLMailFolders.tblMailFoldersDataTable = New TLMailFolders.tblMailFoldersDataTable
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Protected Overridable Function GetByWorkshopIDFolderName(ByVal dataTable As TLMailFolders.tblMailFoldersDataTable, ByVal Folder_Workshop_ID As System.Nullable(Of Long), ByVal Folder_Name As String) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(4)
            If (Folder_Workshop_ID.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(Folder_Workshop_ID.Value,Long)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = System.DBNull.Value
            End If
            If (Folder_Name Is Nothing) Then
                Throw New System.ArgumentNullException("Folder_Name")
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(Folder_Name,String)
            End If
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Protected Overridable Function GetByWorkshopIDUserID(ByVal Folder_Workshop_ID As System.Nullable(Of Long), ByVal Folder_Owner_User_ID As System.Nullable(Of Long)) As TLMailFolders.tblMailFoldersDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(5)
            If (Folder_Workshop_ID.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(Folder_Workshop_ID.Value,Long)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = System.DBNull.Value
            End If
            If (Folder_Owner_User_ID.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(Folder_Owner_User_ID.Value,Long)
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = System.DBNull.Value
            End If
            Dim dataTable As TLMailFolders.tblMailFoldersDataTable = New TLMailFolders.tblMailFoldersDataTable
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Protected Overridable Function GetMoveMessageFolderList(ByVal Folder_Owner_User_ID As System.Nullable(Of Long), ByVal Folder_Workshop_ID As System.Nullable(Of Long)) As TLMailFolders.tblMailFoldersDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(6)
            If (Folder_Owner_User_ID.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(Folder_Owner_User_ID.Value,Long)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = System.DBNull.Value
            End If
            If (Folder_Workshop_ID.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(Folder_Workshop_ID.Value,Long)
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = System.DBNull.Value
            End If
            Dim dataTable As TLMailFolders.tblMailFoldersDataTable = New TLMailFolders.tblMailFoldersDataTable
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overridable Overloads Function Update(ByVal dataTable As TLMailFolders.tblMailFoldersDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overridable Overloads Function Update(ByVal dataSet As TLMailFolders) As Integer
            Return Me.Adapter.Update(dataSet, "tblMailFolders")
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overridable Overloads Function Update(ByVal dataRow As System.Data.DataRow) As Integer
            Return Me.Adapter.Update(New System.Data.DataRow() {dataRow})
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overridable Overloads Function Update(ByVal dataRows() As System.Data.DataRow) As Integer
            Return Me.Adapter.Update(dataRows)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, false)>  _
        Protected Overridable Function DeleteByWorkshopIDUserID(ByVal Folder_Workshop_ID As System.Nullable(Of Long), ByVal Folder_Owner_User_ID As System.Nullable(Of Long)) As Integer
            Dim command As System.Data.OleDb.OleDbCommand = Me.CommandCollection(1)
            If (Folder_Workshop_ID.HasValue = true) Then
                command.Parameters(0).Value = CType(Folder_Workshop_ID.Value,Long)
            Else
                command.Parameters(0).Value = System.DBNull.Value
            End If
            If (Folder_Owner_User_ID.HasValue = true) Then
                command.Parameters(1).Value = CType(Folder_Owner_User_ID.Value,Long)
            Else
                command.Parameters(1).Value = System.DBNull.Value
            End If
            Dim previousConnectionState As System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And System.Data.ConnectionState.Open)  _
                        <> System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function

        Public Property SQLTransaction() As System.Data.OleDb.OleDbTransaction
            Get
                Return Adapter.InsertCommand.Transaction
            End Get
            Set
                If value Is Nothing Then
                Else
                    If _adapter Is Nothing Or _commandCollection Is Nothing Then
                        InitAdapter()
                        If (m_dbtype = AldeRix.TLDBUtils.Enumerations.TLDBTYPE.Firebird) Then
                            AldeRix.TLDBUtils.DAL.DALUtils.PrepareSQLForFirebird(_adapter, CommandCollection)
                        End If
                    End If
                    'connection tells the adapter where to connect
                    Connection = value.Connection

                    Me._adapter.AcceptChangesDuringUpdate = False

                    'transaction tells the adapter what transaction it's using
                    Dim comm As OleDb.OleDbCommand
                    For Each comm In _commandCollection
                        comm.Transaction = value
                    Next
                    Me._adapter.InsertCommand.Transaction = value
                    Me._adapter.UpdateCommand.Transaction = value
                    Me._adapter.DeleteCommand.Transaction = value
                End If
            End Set
        End Property

    End Class
End Namespace
