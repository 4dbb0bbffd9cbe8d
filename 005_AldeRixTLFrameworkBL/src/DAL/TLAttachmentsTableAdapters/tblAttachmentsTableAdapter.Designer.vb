Option Strict Off
Option Explicit On

Namespace DAL.TLAttachmentsTableAdapters

    <System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.ComponentModel.ToolboxItem(True), _
     System.ComponentModel.DataObjectAttribute(True), _
     System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner" & _
            ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"), _
     System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")> _
    Public Class tblAttachmentsTableAdapter
        Inherits System.ComponentModel.Component

        Private WithEvents _adapter As System.Data.OleDb.OleDbDataAdapter

        Private _connection As System.Data.OleDb.OleDbConnection

        Private _commandCollection() As System.Data.OleDb.OleDbCommand

        Private _clearBeforeFill As Boolean
        Protected m_dbtype As AldeRix.TLDBUtils.Enumerations.TLDBTYPE

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub New()
            MyBase.New()
            Me.ClearBeforeFill = True
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Private ReadOnly Property Adapter() As System.Data.OleDb.OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter()
                End If
                Return Me._adapter
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend Property Connection() As System.Data.OleDb.OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection()
                End If
                Return Me._connection
            End Get
            Set(ByVal value As System.Data.OleDb.OleDbConnection)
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
                        CType(Me.CommandCollection(i), System.Data.OleDb.OleDbCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected ReadOnly Property CommandCollection() As System.Data.OleDb.OleDbCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection()
                End If
                Return Me._commandCollection
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set(ByVal value As Boolean)
                Me._clearBeforeFill = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Private Sub InitAdapter()
            Me._adapter = New System.Data.OleDb.OleDbDataAdapter()
            Dim tableMapping As System.Data.Common.DataTableMapping = New System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "tblAttachments"
            tableMapping.ColumnMappings.Add("Attachment_ID", "Attachment_ID")
            tableMapping.ColumnMappings.Add("Attachment_Object_Type_ID", "Attachment_Object_Type_ID")
            tableMapping.ColumnMappings.Add("Attachment_Object_ID", "Attachment_Object_ID")
            tableMapping.ColumnMappings.Add("Attachment_Type_Flag", "Attachment_Type_Flag")
            tableMapping.ColumnMappings.Add("Attachment_File_Name", "Attachment_File_Name")
            tableMapping.ColumnMappings.Add("Attachment_Data", "Attachment_Data")
            tableMapping.ColumnMappings.Add("Attachment_Container_ID", "Attachment_Container_ID")
            tableMapping.ColumnMappings.Add("Attachment_Publish", "Attachment_Publish")
            tableMapping.ColumnMappings.Add("Attachment_Object_Table", "Attachment_Object_Table")
            tableMapping.ColumnMappings.Add("Attachment_Hidden", "Attachment_Hidden")
            tableMapping.ColumnMappings.Add("Attachment_Alone", "Attachment_Alone")
            tableMapping.ColumnMappings.Add("Parent_Attachment_ID", "Parent_Attachment_ID")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New System.Data.OleDb.OleDbCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [tblAttachments] WHERE (([Attachment_ID] = ?) AND ((? = 1 AND [Attach" & _
                "ment_Object_Type_ID] IS NULL) OR ([Attachment_Object_Type_ID] = ?)) AND ((? = 1 A" & _
                "ND [Attachment_Object_ID] IS NULL) OR ([Attachment_Object_ID] = ?)) AND ([Attachm" & _
                "ent_Type_Flag] = ?) AND ((? = 1 AND [Attachment_File_Name] IS NULL) OR ([Attachme" & _
                "nt_File_Name] = ?)) AND ((? = 1 AND [Attachment_Container_ID] IS NULL) OR ([Attac" & _
                "hment_Container_ID] = ?)) AND ((? = 1 AND [Attachment_Publish] IS NULL) OR ([Atta" & _
                "chment_Publish] = ?)) AND ((? = 1 AND [Attachment_Object_Table] IS NULL) OR ([Att" & _
                "achment_Object_Table] = ?)) AND ((? = 1 AND [Attachment_Hidden] IS NULL) OR ([Att" & _
                "achment_Hidden] = ?)) AND ((? = 1 AND [Attachment_Alone] IS NULL) OR ([Attachment" & _
                "_Alone] = ?)) AND ((? = 1 AND [Parent_Attachment_ID] IS NULL) OR ([Parent_Attachm" & _
                "ent_ID] = ?)))"
            Me._adapter.DeleteCommand.CommandType = System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Attachment_ID", System.Data.OleDb.OleDbType.BigInt, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Attachment_ID", System.Data.DataRowVersion.Original, False, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsNull_Attachment_Object_Type_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Attachment_Object_Type_ID", System.Data.DataRowVersion.Original, True, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Attachment_Object_Type_ID", System.Data.OleDb.OleDbType.BigInt, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Attachment_Object_Type_ID", System.Data.DataRowVersion.Original, False, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsNull_Attachment_Object_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Attachment_Object_ID", System.Data.DataRowVersion.Original, True, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Attachment_Object_ID", System.Data.OleDb.OleDbType.BigInt, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Attachment_Object_ID", System.Data.DataRowVersion.Original, False, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Attachment_Type_Flag", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Attachment_Type_Flag", System.Data.DataRowVersion.Original, False, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsNull_Attachment_File_Name", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Attachment_File_Name", System.Data.DataRowVersion.Original, True, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Attachment_File_Name", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Attachment_File_Name", System.Data.DataRowVersion.Original, False, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsNull_Attachment_Container_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Attachment_Container_ID", System.Data.DataRowVersion.Original, True, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Attachment_Container_ID", System.Data.OleDb.OleDbType.BigInt, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Attachment_Container_ID", System.Data.DataRowVersion.Original, False, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsNull_Attachment_Publish", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Attachment_Publish", System.Data.DataRowVersion.Original, True, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Attachment_Publish", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Attachment_Publish", System.Data.DataRowVersion.Original, False, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsNull_Attachment_Object_Table", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Attachment_Object_Table", System.Data.DataRowVersion.Original, True, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Attachment_Object_Table", System.Data.OleDb.OleDbType.VarChar, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Attachment_Object_Table", System.Data.DataRowVersion.Original, False, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsNull_Attachment_Hidden", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Attachment_Hidden", System.Data.DataRowVersion.Original, True, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Attachment_Hidden", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Attachment_Hidden", System.Data.DataRowVersion.Original, False, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsNull_Attachment_Alone", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Attachment_Alone", System.Data.DataRowVersion.Original, True, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Attachment_Alone", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Attachment_Alone", System.Data.DataRowVersion.Original, False, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsNull_Parent_Attachment_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Parent_Attachment_ID", System.Data.DataRowVersion.Original, True, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Parent_Attachment_ID", System.Data.OleDb.OleDbType.BigInt, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Parent_Attachment_ID", System.Data.DataRowVersion.Original, False, Nothing))
            Me._adapter.InsertCommand = New System.Data.OleDb.OleDbCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [tblAttachments] ([Attachment_Object_Type_ID], [Attachment_Object_ID]" & _
                ", [Attachment_Type_Flag], [Attachment_File_Name], [Attachment_Data], [Attachment" & _
                "_Container_ID], [Attachment_Publish], [Attachment_Object_Table], [Attachment_Hid" & _
                "den], [Attachment_Alone], [Parent_Attachment_ID]) VALUES (?, ?, ?, ?, ?, ?, ?, ?," & _
                " ?, ?, ?)"
            Me._adapter.InsertCommand.CommandType = System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Attachment_Object_Type_ID", System.Data.OleDb.OleDbType.BigInt, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Attachment_Object_Type_ID", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Attachment_Object_ID", System.Data.OleDb.OleDbType.BigInt, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Attachment_Object_ID", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Attachment_Type_Flag", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Attachment_Type_Flag", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Attachment_File_Name", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Attachment_File_Name", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Attachment_Data", System.Data.OleDb.OleDbType.LongVarChar, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Attachment_Data", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Attachment_Container_ID", System.Data.OleDb.OleDbType.BigInt, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Attachment_Container_ID", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Attachment_Publish", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Attachment_Publish", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Attachment_Object_Table", System.Data.OleDb.OleDbType.VarChar, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Attachment_Object_Table", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Attachment_Hidden", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Attachment_Hidden", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Attachment_Alone", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Attachment_Alone", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Parent_Attachment_ID", System.Data.OleDb.OleDbType.BigInt, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Parent_Attachment_ID", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand = New System.Data.OleDb.OleDbCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE [tblAttachments] SET [Attachment_Object_Type_ID] = ?, [Attachment_Object_I" & _
                "D] = ?, [Attachment_Type_Flag] = ?, [Attachment_File_Name] = ?, [Attachment_Data" & _
                "] = ?, [Attachment_Container_ID] = ?, [Attachment_Publish] = ?, [Attachment_Obje" & _
                "ct_Table] = ?, [Attachment_Hidden] = ?, [Attachment_Alone] = ?, [Parent_Attachme" & _
                "nt_ID] = ? WHERE (([Attachment_ID] = ?) AND ((? = 1 AND [Attachment_Object_Type_" & _
                "ID] IS NULL) OR ([Attachment_Object_Type_ID] = ?)) AND ((? = 1 AND [Attachment_O" & _
                "bject_ID] IS NULL) OR ([Attachment_Object_ID] = ?)) AND ([Attachment_Type_Flag] " & _
                "= ?) AND ((? = 1 AND [Attachment_File_Name] IS NULL) OR ([Attachment_File_Name] " & _
                "= ?)) AND ((? = 1 AND [Attachment_Container_ID] IS NULL) OR ([Attachment_Contain" & _
                "er_ID] = ?)) AND ((? = 1 AND [Attachment_Publish] IS NULL) OR ([Attachment_Publis" & _
                "h] = ?)) AND ((? = 1 AND [Attachment_Object_Table] IS NULL) OR ([Attachment_Obje" & _
                "ct_Table] = ?)) AND ((? = 1 AND [Attachment_Hidden] IS NULL) OR ([Attachment_Hidd" & _
                "en] = ?)) AND ((? = 1 AND [Attachment_Alone] IS NULL) OR ([Attachment_Alone] = ?)" & _
                ") AND ((? = 1 AND [Parent_Attachment_ID] IS NULL) OR ([Parent_Attachment_ID] = ?)" & _
                "))"
            Me._adapter.UpdateCommand.CommandType = System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Attachment_Object_Type_ID", System.Data.OleDb.OleDbType.BigInt, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Attachment_Object_Type_ID", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Attachment_Object_ID", System.Data.OleDb.OleDbType.BigInt, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Attachment_Object_ID", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Attachment_Type_Flag", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Attachment_Type_Flag", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Attachment_File_Name", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Attachment_File_Name", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Attachment_Data", System.Data.OleDb.OleDbType.LongVarChar, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Attachment_Data", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Attachment_Container_ID", System.Data.OleDb.OleDbType.BigInt, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Attachment_Container_ID", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Attachment_Publish", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Attachment_Publish", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Attachment_Object_Table", System.Data.OleDb.OleDbType.VarChar, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Attachment_Object_Table", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Attachment_Hidden", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Attachment_Hidden", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Attachment_Alone", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Attachment_Alone", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Parent_Attachment_ID", System.Data.OleDb.OleDbType.BigInt, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Parent_Attachment_ID", System.Data.DataRowVersion.Current, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Attachment_ID", System.Data.OleDb.OleDbType.BigInt, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Attachment_ID", System.Data.DataRowVersion.Original, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsNull_Attachment_Object_Type_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Attachment_Object_Type_ID", System.Data.DataRowVersion.Original, True, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Attachment_Object_Type_ID", System.Data.OleDb.OleDbType.BigInt, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Attachment_Object_Type_ID", System.Data.DataRowVersion.Original, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsNull_Attachment_Object_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Attachment_Object_ID", System.Data.DataRowVersion.Original, True, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Attachment_Object_ID", System.Data.OleDb.OleDbType.BigInt, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Attachment_Object_ID", System.Data.DataRowVersion.Original, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Attachment_Type_Flag", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Attachment_Type_Flag", System.Data.DataRowVersion.Original, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsNull_Attachment_File_Name", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Attachment_File_Name", System.Data.DataRowVersion.Original, True, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Attachment_File_Name", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Attachment_File_Name", System.Data.DataRowVersion.Original, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsNull_Attachment_Container_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Attachment_Container_ID", System.Data.DataRowVersion.Original, True, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Attachment_Container_ID", System.Data.OleDb.OleDbType.BigInt, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Attachment_Container_ID", System.Data.DataRowVersion.Original, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsNull_Attachment_Publish", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Attachment_Publish", System.Data.DataRowVersion.Original, True, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Attachment_Publish", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Attachment_Publish", System.Data.DataRowVersion.Original, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsNull_Attachment_Object_Table", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Attachment_Object_Table", System.Data.DataRowVersion.Original, True, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Attachment_Object_Table", System.Data.OleDb.OleDbType.VarChar, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Attachment_Object_Table", System.Data.DataRowVersion.Original, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsNull_Attachment_Hidden", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Attachment_Hidden", System.Data.DataRowVersion.Original, True, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Attachment_Hidden", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Attachment_Hidden", System.Data.DataRowVersion.Original, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsNull_Attachment_Alone", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Attachment_Alone", System.Data.DataRowVersion.Original, True, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Attachment_Alone", System.Data.OleDb.OleDbType.[Boolean], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Attachment_Alone", System.Data.DataRowVersion.Original, False, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("IsNull_Parent_Attachment_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Parent_Attachment_ID", System.Data.DataRowVersion.Original, True, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Parent_Attachment_ID", System.Data.OleDb.OleDbType.BigInt, 0, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Parent_Attachment_ID", System.Data.DataRowVersion.Original, False, Nothing))
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Private Sub InitConnection()
            Me._connection = New System.Data.OleDb.OleDbConnection()
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Private Sub InitCommandCollection()
            Me._commandCollection = New System.Data.OleDb.OleDbCommand(13) {}
            Me._commandCollection(0) = New System.Data.OleDb.OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT     Attachment_ID, Attachment_Object_Type_ID, Attachment_Object_ID, Attachm" & _
                "ent_Type_Flag, Attachment_File_Name, Attachment_Data, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                      Attachment_Container_ID, A" & _
                "ttachment_Publish, Attachment_Object_Table, Attachment_Hidden, Attachment_Alone," & _
                " Parent_Attachment_ID" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "FROM         tblAttachments"
            Me._commandCollection(0).CommandType = System.Data.CommandType.Text
            Me._commandCollection(1) = New System.Data.OleDb.OleDbCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "SELECT a.Attachment_Container_ID, a.Attachment_Data, a.Attachment_File_Name, a.A" & _
                "ttachment_ID, a.Attachment_Object_ID, a.Attachment_Object_Table, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "               a.Attachm" & _
                "ent_Object_Type_ID, a.Attachment_Publish, a.Attachment_Type_Flag, a.Attachment_H" & _
                "idden, a.Attachment_Alone, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "               a.Parent_Attachment_ID" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "FROM  tblAttachments AS a INNER JOIN" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "               tblAttachments AS att ON att.Attach" & _
                "ment_ID = a.Parent_Attachment_ID AND att.Attachment_Type_Flag = 1 INNER JOIN" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "               tblContainers ON tblC" & _
                "ontainers.Container_ID = att.Attachment_Container_ID AND tblContainers.Status <>" & _
                "5" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "WHERE (a.Attachment_Container_ID = ?) AND (a.Attachment_Type_Flag = 0)"
            Me._commandCollection(1).CommandType = System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New System.Data.OleDb.OleDbParameter("Attachment_Container_ID", System.Data.OleDb.OleDbType.BigInt, 8, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Attachment_Container_ID", System.Data.DataRowVersion.Current, False, Nothing))
            Me._commandCollection(2) = New System.Data.OleDb.OleDbCommand()
            Me._commandCollection(2).Connection = Me.Connection
            Me._commandCollection(2).CommandText = "SELECT     Attachment_Container_ID, Attachment_Data, Attachment_File_Name, Attachm" & _
                "ent_ID, Attachment_Object_ID, Attachment_Object_Table, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                      Attachment_Obje" & _
                "ct_Type_ID, Attachment_Publish, Attachment_Type_Flag, Attachment_Hidden, Attachm" & _
                "ent_Alone, Parent_Attachment_ID" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "FROM         tblAttachments" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "WHERE     (A" & _
                "ttachment_Object_Type_ID = ?) AND (Attachment_Object_ID = ?)"
            Me._commandCollection(2).CommandType = System.Data.CommandType.Text
            Me._commandCollection(2).Parameters.Add(New System.Data.OleDb.OleDbParameter("Attachment_Object_Type_ID", System.Data.OleDb.OleDbType.BigInt, 8, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Attachment_Object_Type_ID", System.Data.DataRowVersion.Current, False, Nothing))
            Me._commandCollection(2).Parameters.Add(New System.Data.OleDb.OleDbParameter("Attachment_Object_ID", System.Data.OleDb.OleDbType.BigInt, 8, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Attachment_Object_ID", System.Data.DataRowVersion.Current, False, Nothing))
            Me._commandCollection(3) = New System.Data.OleDb.OleDbCommand()
            Me._commandCollection(3).Connection = Me.Connection
            Me._commandCollection(3).CommandText = "SELECT     Attachment_Container_ID, Attachment_Data, Attachment_File_Name, Attachm" & _
                "ent_ID, Attachment_Object_ID, Attachment_Object_Table, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                      Attachment_Obje" & _
                "ct_Type_ID, Attachment_Publish, Attachment_Type_Flag, Attachment_Hidden, Attachm" & _
                "ent_Alone, Parent_Attachment_ID" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "FROM         tblAttachments" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "WHERE     (A" & _
                "ttachment_Container_ID = ?)"
            Me._commandCollection(3).CommandType = System.Data.CommandType.Text
            Me._commandCollection(3).Parameters.Add(New System.Data.OleDb.OleDbParameter("Attachment_Container_ID", System.Data.OleDb.OleDbType.BigInt, 8, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Attachment_Container_ID", System.Data.DataRowVersion.Current, False, Nothing))
            Me._commandCollection(4) = New System.Data.OleDb.OleDbCommand()
            Me._commandCollection(4).Connection = Me.Connection
            Me._commandCollection(4).CommandText = "SELECT     Attachment_Container_ID, Attachment_Data, Attachment_File_Name, Attachm" & _
                "ent_ID, Attachment_Object_ID, Attachment_Object_Table, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                      Attachment_Obje" & _
                "ct_Type_ID, Attachment_Publish, Attachment_Type_Flag, Attachment_Hidden, Attachm" & _
                "ent_Alone, Parent_Attachment_ID" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "FROM         tblAttachments" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "WHERE     (A" & _
                "ttachment_ID = ?)"
            Me._commandCollection(4).CommandType = System.Data.CommandType.Text
            Me._commandCollection(4).Parameters.Add(New System.Data.OleDb.OleDbParameter("Attachment_ID", System.Data.OleDb.OleDbType.BigInt, 8, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Attachment_ID", System.Data.DataRowVersion.Current, False, Nothing))
            Me._commandCollection(5) = New System.Data.OleDb.OleDbCommand()
            Me._commandCollection(5).Connection = Me.Connection
            Me._commandCollection(5).CommandText = "SELECT     Attachment_Container_ID, Attachment_Data, Attachment_File_Name, Attachm" & _
                "ent_ID, Attachment_Object_ID, Attachment_Object_Table, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                      Attachment_Obje" & _
                "ct_Type_ID, Attachment_Publish, Attachment_Type_Flag, Attachment_Hidden, Attachm" & _
                "ent_Alone, Parent_Attachment_ID" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "FROM         tblAttachments" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "WHERE     (A" & _
                "ttachment_Object_ID = ?)"
            Me._commandCollection(5).CommandType = System.Data.CommandType.Text
            Me._commandCollection(5).Parameters.Add(New System.Data.OleDb.OleDbParameter("Attachment_Object_ID", System.Data.OleDb.OleDbType.BigInt, 8, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Attachment_Object_ID", System.Data.DataRowVersion.Current, False, Nothing))
            Me._commandCollection(6) = New System.Data.OleDb.OleDbCommand()
            Me._commandCollection(6).Connection = Me.Connection
            Me._commandCollection(6).CommandText = "SELECT     Attachment_ID, Attachment_Object_Type_ID, Attachment_Object_ID, Attachm" & _
                "ent_Type_Flag, Attachment_File_Name, Attachment_Data, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                      Attachment_Container" & _
                "_ID, Attachment_Publish, Attachment_Object_Table, Attachment_Hidden, Attachment_" & _
                "Alone, Parent_Attachment_ID" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "FROM         tblAttachments" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "whe" & _
                "re Attachment_Object_ID=? and Attachment_Object_Table=? and Attachment_Type_Flag" & _
                "=1"
            Me._commandCollection(6).CommandType = System.Data.CommandType.Text
            Me._commandCollection(6).Parameters.Add(New System.Data.OleDb.OleDbParameter("Attachment_Object_ID", System.Data.OleDb.OleDbType.BigInt, 8, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Attachment_Object_ID", System.Data.DataRowVersion.Current, False, Nothing))
            Me._commandCollection(6).Parameters.Add(New System.Data.OleDb.OleDbParameter("Attachment_Object_Table", System.Data.OleDb.OleDbType.[Char], 100, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Attachment_Object_Table", System.Data.DataRowVersion.Current, False, Nothing))
            Me._commandCollection(7) = New System.Data.OleDb.OleDbCommand()
            Me._commandCollection(7).Connection = Me.Connection
            Me._commandCollection(7).CommandText = "SELECT     Attachment_Container_ID, Attachment_Data, Attachment_File_Name, Attachm" & _
                "ent_ID, Attachment_Object_ID, Attachment_Object_Table, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                      Attachment_Obje" & _
                "ct_Type_ID, Attachment_Publish, Attachment_Type_Flag, Attachment_Hidden, Attachm" & _
                "ent_Alone, Parent_Attachment_ID" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "FROM         tblAttachments" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "WHERE     (A" & _
                "ttachment_Object_Type_ID = ?)"
            Me._commandCollection(7).CommandType = System.Data.CommandType.Text
            Me._commandCollection(7).Parameters.Add(New System.Data.OleDb.OleDbParameter("Attachment_Object_Type_ID", System.Data.OleDb.OleDbType.BigInt, 8, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Attachment_Object_Type_ID", System.Data.DataRowVersion.Current, False, Nothing))
            Me._commandCollection(8) = New System.Data.OleDb.OleDbCommand()
            Me._commandCollection(8).Connection = Me.Connection
            Me._commandCollection(8).CommandText = "SELECT     Attachment_ID, Attachment_Object_Type_ID, Attachment_Object_ID, Attachm" & _
                "ent_Type_Flag, Attachment_File_Name, Attachment_Data, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                      Attachment_Container" & _
                "_ID, Attachment_Publish, Attachment_Object_Table, Attachment_Hidden, Attachment_" & _
                "Alone, Parent_Attachment_ID" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "FROM         tblAttachments where Parent_Attachment_ID=?"
            Me._commandCollection(8).CommandType = System.Data.CommandType.Text
            Me._commandCollection(8).Parameters.Add(New System.Data.OleDb.OleDbParameter("Parent_Attachment_ID", System.Data.OleDb.OleDbType.BigInt, 8, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Parent_Attachment_ID", System.Data.DataRowVersion.Current, False, Nothing))
            Me._commandCollection(9) = New System.Data.OleDb.OleDbCommand()
            Me._commandCollection(9).Connection = Me.Connection
            Me._commandCollection(9).CommandText = "SELECT     Attachment_ID, Attachment_Object_Type_ID, Attachment_Object_ID, Attachm" & _
                "ent_Type_Flag, Attachment_File_Name, Attachment_Data, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                      Attachment_Container" & _
                "_ID, Attachment_Publish, Attachment_Object_Table, Attachment_Hidden, Attachment_" & _
                "Alone, Parent_Attachment_ID" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "FROM         tblAttachments" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "wh" & _
                "ere Attachment_Object_Type_ID=? and  Attachment_Object_ID=?"
            Me._commandCollection(9).CommandType = System.Data.CommandType.Text
            Me._commandCollection(9).Parameters.Add(New System.Data.OleDb.OleDbParameter("Attachment_Object_Type_ID", System.Data.OleDb.OleDbType.BigInt, 8, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Attachment_Object_Type_ID", System.Data.DataRowVersion.Current, False, Nothing))
            Me._commandCollection(9).Parameters.Add(New System.Data.OleDb.OleDbParameter("Attachment_Object_ID", System.Data.OleDb.OleDbType.BigInt, 8, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Attachment_Object_ID", System.Data.DataRowVersion.Current, False, Nothing))
            Me._commandCollection(10) = New System.Data.OleDb.OleDbCommand()
            Me._commandCollection(10).Connection = Me.Connection
            Me._commandCollection(10).CommandText = "SELECT     Attachment_ID, Attachment_Object_Type_ID, Attachment_Object_ID, Attachm" & _
                "ent_Type_Flag, Attachment_File_Name, Attachment_Data, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Attachment_Container_ID, Attachmen" & _
                "t_Publish, Attachment_Object_Table, Attachment_Hidden, Attachment_Alone, Parent_" & _
                "Attachment_ID" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "FROM         tblAttachments" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "join tblobjects on" & _
                " tblobjects.Object_ID=tblAttachments.Attachment_Object_Type_ID and tblobjects.obj" & _
                "ect_name='TLDatabasePlugin' and tblAttachments.Attachment_Object_Table is null" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
            Me._commandCollection(10).CommandType = System.Data.CommandType.Text
            Me._commandCollection(11) = New System.Data.OleDb.OleDbCommand()
            Me._commandCollection(11).Connection = Me.Connection
            Me._commandCollection(11).CommandText = "SELECT     Attachment_Container_ID, Attachment_Data, Attachment_File_Name, Attachm" & _
                "ent_ID, Attachment_Object_ID, Attachment_Object_Table, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                      Attachment_Obje" & _
                "ct_Type_ID, Attachment_Publish, Attachment_Type_Flag, Attachment_Hidden, Attachm" & _
                "ent_Alone, Parent_Attachment_ID" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "FROM         tblAttachments" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "WHERE" & _
                "     (Attachment_Container_ID = ?) AND (Attachment_Type_Flag <> 0)"
            Me._commandCollection(11).CommandType = System.Data.CommandType.Text
            Me._commandCollection(11).Parameters.Add(New System.Data.OleDb.OleDbParameter("Attachment_Container_ID", System.Data.OleDb.OleDbType.BigInt, 8, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Attachment_Container_ID", System.Data.DataRowVersion.Current, False, Nothing))
            Me._commandCollection(12) = New System.Data.OleDb.OleDbCommand()
            Me._commandCollection(12).Connection = Me.Connection
            Me._commandCollection(12).CommandText = "SELECT     tblAttachments.Attachment_ID, tblAttachments.Attachment_Object_Type_ID, " & _
                "tblAttachments.Attachment_Object_ID, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                      tblAttachments.Attachment_Type_Flag," & _
                " tblAttachments.Attachment_File_Name, tblAttachments.Attachment_Data, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                      tblAttachments.At" & _
                "tachment_Container_ID, tblAttachments.Attachment_Publish, tblAttachments.Attachme" & _
                "nt_Object_Table, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                      tblAttachments.Attachment_Hidden, tblAttachmen" & _
                "ts.Attachment_Alone, tblAttachments.Parent_Attachment_ID" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "FROM         tblAttachments INNER JOIN" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "     " & _
                "                 tblContainers ON tblContainers.Container_ID = tblAttachments.Attachmen" & _
                "t_Container_ID" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "WHERE     (tblAttachments.Attachment_Type_Flag = 1) AND (tblAttachments.Att" & _
                "achment_File_Name = ?) AND (tblContainers.Workshop_ID = ?) AND " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                      (tblContainers.Owner" & _
                "_User_ID = ?) AND (tblAttachments.Attachment_Object_Type_ID = ?)"
            Me._commandCollection(12).CommandType = System.Data.CommandType.Text
            Me._commandCollection(12).Parameters.Add(New System.Data.OleDb.OleDbParameter("Attachment_File_Name", System.Data.OleDb.OleDbType.WChar, 300, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Attachment_File_Name", System.Data.DataRowVersion.Current, False, Nothing))
            Me._commandCollection(12).Parameters.Add(New System.Data.OleDb.OleDbParameter("Workshop_ID", System.Data.OleDb.OleDbType.BigInt, 8, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Workshop_ID", System.Data.DataRowVersion.Current, False, Nothing))
            Me._commandCollection(12).Parameters.Add(New System.Data.OleDb.OleDbParameter("Owner_User_ID", System.Data.OleDb.OleDbType.BigInt, 8, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Owner_User_ID", System.Data.DataRowVersion.Current, False, Nothing))
            Me._commandCollection(12).Parameters.Add(New System.Data.OleDb.OleDbParameter("Attachment_Object_Type_ID", System.Data.OleDb.OleDbType.BigInt, 8, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Attachment_Object_Type_ID", System.Data.DataRowVersion.Current, False, Nothing))
            Me._commandCollection(13) = New System.Data.OleDb.OleDbCommand()
            Me._commandCollection(13).Connection = Me.Connection
            Me._commandCollection(13).CommandText = "SELECT     COUNT(*) AS Expr1" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "FROM         tblAttachments INNER JOIN" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "           " & _
                "           tblContainers ON tblAttachments.Attachment_Container_ID = tblContainers" & _
                ".Container_ID INNER JOIN" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                      tblContainerDates ON tblContainers.ContainerD" & _
                "ate_ID = tblContainerDates.ContainerDate_ID" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "WHERE     (tblAttachments.Attachment_Type_Flag = 1)" & _
                " AND (tblContainers.Owner_User_ID = ?) AND (tblContainers.Workshop_ID = ?) AND " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                      (tblAtta" & _
                "chments.Attachment_Object_Type_ID = ?) AND (tblContainers.Status = 1)"
            Me._commandCollection(13).CommandType = System.Data.CommandType.Text
            Me._commandCollection(13).Parameters.Add(New System.Data.OleDb.OleDbParameter("Owner_User_ID", System.Data.OleDb.OleDbType.BigInt, 8, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Owner_User_ID", System.Data.DataRowVersion.Current, False, Nothing))
            Me._commandCollection(13).Parameters.Add(New System.Data.OleDb.OleDbParameter("Workshop_ID", System.Data.OleDb.OleDbType.BigInt, 8, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Workshop_ID", System.Data.DataRowVersion.Current, False, Nothing))
            Me._commandCollection(13).Parameters.Add(New System.Data.OleDb.OleDbParameter("Attachment_Object_Type_ID", System.Data.OleDb.OleDbType.BigInt, 8, System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Attachment_Object_Type_ID", System.Data.DataRowVersion.Current, False, Nothing))
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], True)> _
        Public Overridable Function GetAll() As TLAttachments.tblAttachmentsDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As TLAttachments.tblAttachmentsDataTable = New TLAttachments.tblAttachmentsDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Overridable Function GetAttachedByContainerID(ByVal Attachment_Container_ID As System.Nullable(Of Long)) As TLAttachments.tblAttachmentsDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            If (Attachment_Container_ID.HasValue = True) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(Attachment_Container_ID.Value, Long)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = System.DBNull.Value
            End If
            Dim dataTable As TLAttachments.tblAttachmentsDataTable = New TLAttachments.tblAttachmentsDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Overridable Function GetAttachmentByRecordID(ByVal Attachment_Object_Type_ID As System.Nullable(Of Long), ByVal Attachment_Object_ID As System.Nullable(Of Long)) As TLAttachments.tblAttachmentsDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(2)
            If (Attachment_Object_Type_ID.HasValue = True) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(Attachment_Object_Type_ID.Value, Long)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = System.DBNull.Value
            End If
            If (Attachment_Object_ID.HasValue = True) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(Attachment_Object_ID.Value, Long)
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = System.DBNull.Value
            End If
            Dim dataTable As TLAttachments.tblAttachmentsDataTable = New TLAttachments.tblAttachmentsDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Overridable Function GetByContainerID(ByVal Attachment_Container_ID As System.Nullable(Of Long)) As TLAttachments.tblAttachmentsDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(3)
            If (Attachment_Container_ID.HasValue = True) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(Attachment_Container_ID.Value, Long)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = System.DBNull.Value
            End If
            Dim dataTable As TLAttachments.tblAttachmentsDataTable = New TLAttachments.tblAttachmentsDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Overridable Function GetByID(ByVal Attachment_ID As Long) As TLAttachments.tblAttachmentsDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(4)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(Attachment_ID, Long)
            Dim dataTable As TLAttachments.tblAttachmentsDataTable = New TLAttachments.tblAttachmentsDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Overridable Function GetByObjectID(ByVal Attachment_Object_ID As System.Nullable(Of Long)) As TLAttachments.tblAttachmentsDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(5)
            If (Attachment_Object_ID.HasValue = True) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(Attachment_Object_ID.Value, Long)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = System.DBNull.Value
            End If
            Dim dataTable As TLAttachments.tblAttachmentsDataTable = New TLAttachments.tblAttachmentsDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Overridable Function GetByObjectTable(ByVal Attachment_Object_ID As System.Nullable(Of Long), ByVal Attachment_Object_Table As String) As TLAttachments.tblAttachmentsDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(6)
            If (Attachment_Object_ID.HasValue = True) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(Attachment_Object_ID.Value, Long)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = System.DBNull.Value
            End If
            If (Attachment_Object_Table Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(Attachment_Object_Table, String)
            End If
            Dim dataTable As TLAttachments.tblAttachmentsDataTable = New TLAttachments.tblAttachmentsDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Overridable Function GetByObjectTypeID(ByVal Attachment_Object_Type_ID As System.Nullable(Of Long)) As TLAttachments.tblAttachmentsDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(7)
            If (Attachment_Object_Type_ID.HasValue = True) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(Attachment_Object_Type_ID.Value, Long)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = System.DBNull.Value
            End If
            Dim dataTable As TLAttachments.tblAttachmentsDataTable = New TLAttachments.tblAttachmentsDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Overridable Function GetByParentAttachmentID(ByVal Parent_Attachment_ID As System.Nullable(Of Long)) As TLAttachments.tblAttachmentsDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(8)
            If (Parent_Attachment_ID.HasValue = True) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(Parent_Attachment_ID.Value, Long)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = System.DBNull.Value
            End If
            Dim dataTable As TLAttachments.tblAttachmentsDataTable = New TLAttachments.tblAttachmentsDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Overridable Function GetByTypeAndID(ByVal Attachment_Object_Type_ID As System.Nullable(Of Long), ByVal Attachment_Object_ID As System.Nullable(Of Long)) As TLAttachments.tblAttachmentsDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(9)
            If (Attachment_Object_Type_ID.HasValue = True) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(Attachment_Object_Type_ID.Value, Long)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = System.DBNull.Value
            End If
            If (Attachment_Object_ID.HasValue = True) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(Attachment_Object_ID.Value, Long)
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = System.DBNull.Value
            End If
            Dim dataTable As TLAttachments.tblAttachmentsDataTable = New TLAttachments.tblAttachmentsDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Overridable Function GetForms() As TLAttachments.tblAttachmentsDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(10)
            Dim dataTable As TLAttachments.tblAttachmentsDataTable = New TLAttachments.tblAttachmentsDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Overridable Function GetMainByContainerID(ByVal Attachment_Container_ID As System.Nullable(Of Long)) As TLAttachments.tblAttachmentsDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(11)
            If (Attachment_Container_ID.HasValue = True) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(Attachment_Container_ID.Value, Long)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = System.DBNull.Value
            End If
            Dim dataTable As TLAttachments.tblAttachmentsDataTable = New TLAttachments.tblAttachmentsDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Overridable Function GetMainByTitle(ByVal Attachment_File_Name As String, ByVal Workshop_ID As System.Nullable(Of Long), ByVal Owner_User_ID As System.Nullable(Of Long), ByVal Attachment_Object_Type_ID As System.Nullable(Of Long)) As TLAttachments.tblAttachmentsDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(12)
            If (Attachment_File_Name Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(Attachment_File_Name, String)
            End If
            If (Workshop_ID.HasValue = True) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(Workshop_ID.Value, Long)
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = System.DBNull.Value
            End If
            If (Owner_User_ID.HasValue = True) Then
                Me.Adapter.SelectCommand.Parameters(2).Value = CType(Owner_User_ID.Value, Long)
            Else
                Me.Adapter.SelectCommand.Parameters(2).Value = System.DBNull.Value
            End If
            If (Attachment_Object_Type_ID.HasValue = True) Then
                Me.Adapter.SelectCommand.Parameters(3).Value = CType(Attachment_Object_Type_ID.Value, Long)
            Else
                Me.Adapter.SelectCommand.Parameters(3).Value = System.DBNull.Value
            End If
            Dim dataTable As TLAttachments.tblAttachmentsDataTable = New TLAttachments.tblAttachmentsDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")> _
        Public Overridable Function Update(ByVal dataTable As TLAttachments.tblAttachmentsDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")> _
        Public Overridable Function Update(ByVal dataSet As TLAttachments) As Integer
            Return Me.Adapter.Update(dataSet, "tblAttachments")
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")> _
        Public Overridable Function Update(ByVal dataRow As System.Data.DataRow) As Integer
            Return Me.Adapter.Update(New System.Data.DataRow() {dataRow})
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")> _
        Public Overridable Function Update(ByVal dataRows() As System.Data.DataRow) As Integer
            Return Me.Adapter.Update(dataRows)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")> _
        Public Overridable Function GetUnreadItemsCount(ByVal Owner_User_ID As System.Nullable(Of Long), ByVal Workshop_ID As System.Nullable(Of Long), ByVal Attachment_Object_Type_ID As System.Nullable(Of Long)) As System.Nullable(Of Integer)
            Dim command As System.Data.OleDb.OleDbCommand = Me.CommandCollection(13)
            If (Owner_User_ID.HasValue = True) Then
                command.Parameters(0).Value = CType(Owner_User_ID.Value, Long)
            Else
                command.Parameters(0).Value = System.DBNull.Value
            End If
            If (Workshop_ID.HasValue = True) Then
                command.Parameters(1).Value = CType(Workshop_ID.Value, Long)
            Else
                command.Parameters(1).Value = System.DBNull.Value
            End If
            If (Attachment_Object_Type_ID.HasValue = True) Then
                command.Parameters(2).Value = CType(Attachment_Object_Type_ID.Value, Long)
            Else
                command.Parameters(2).Value = System.DBNull.Value
            End If
            Dim previousConnectionState As System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And System.Data.ConnectionState.Open) _
                        <> System.Data.ConnectionState.Open) Then
                command.Connection.Open()
            End If
            Dim returnValue As Object
            Try
                returnValue = command.ExecuteScalar
            Finally
                If (previousConnectionState = System.Data.ConnectionState.Closed) Then
                    command.Connection.Close()
                End If
            End Try
            If ((returnValue Is Nothing) _
                        OrElse (returnValue.GetType Is GetType(System.DBNull))) Then
                Return New System.Nullable(Of Integer)()
            Else
                Return CType(returnValue, System.Nullable(Of Integer))
            End If
        End Function

        Public Property SQLTransaction() As System.Data.OleDb.OleDbTransaction

            Set(ByVal value As System.Data.OleDb.OleDbTransaction)

                If (value Is Nothing) Then

                Else
                    'Check if Initialization is done 
                    If Me._adapter Is Nothing Or Me._commandCollection Is Nothing Then
                        Me.InitAdapter()
                        If Me.m_dbtype = AldeRix.TLDBUtils.Enumerations.TLDBTYPE.FIREBIRD Then

                            AldeRix.TLDBUtils.DAL.DALUtils.PrepareSQLForFirebird(Me._adapter, Me.CommandCollection)
                        End If


                    End If
                    RemoveHandler Me.Adapter.RowUpdated, AddressOf OnRowUpdated
                    AddHandler Me.Adapter.RowUpdated, AddressOf OnRowUpdated
                    Me.Connection = value.Connection
                    Me._adapter.AcceptChangesDuringUpdate = False

                    For Each cmd As System.Data.OleDb.OleDbCommand In Me._commandCollection
                        cmd.Transaction = value
                    Next

                    Me._adapter.InsertCommand.Transaction = value
                    Me._adapter.UpdateCommand.Transaction = value
                    Me._adapter.DeleteCommand.Transaction = value

                End If
            End Set

            Get
                Return Me.Adapter.InsertCommand.Transaction
            End Get
        End Property


        Private Sub OnRowUpdated(ByVal sender As Object, ByVal args As System.Data.OleDb.OleDbRowUpdatedEventArgs)
            Dim sqlget As System.Data.OleDb.OleDbCommand
            Dim intval As Long = 0
            sqlget = Nothing
            If Me.m_dbtype = AldeRix.TLDBUtils.Enumerations.TLDBTYPE.SQLSERVER OrElse Me.m_dbtype = AldeRix.TLDBUtils.Enumerations.TLDBTYPE.ACCESS Then

                sqlget = New System.Data.OleDb.OleDbCommand("SELECT @@IDENTITY", Me.Connection)
            ElseIf Me.m_dbtype = AldeRix.TLDBUtils.Enumerations.TLDBTYPE.FIREBIRD Then

                sqlget = New System.Data.OleDb.OleDbCommand("select gen_id(tblAttachments_GEN,0) from rdb$database", Me.Connection)
            End If
            If Not IsNothing(sqlget) Then
                sqlget.Transaction = Me.SQLTransaction
                If args.StatementType = System.Data.StatementType.Insert Then

                    intval = sqlget.ExecuteScalar()
                    args.Row.Item("Attachment_ID") = intval
                End If
            End If
        End Sub

    End Class
End Namespace
