Namespace DAL.TLGroupMembershipTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Class tblGroupMembershipTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As System.Data.OleDb.OleDbDataAdapter
        
        Private _connection As System.Data.OleDb.OleDbConnection
        
        Private _commandCollection() As System.Data.OleDb.OleDbCommand
        
        Private _clearBeforeFill As Boolean
        
        Protected m_dbtype As AldeRix.TLDBUtils.Enumerations.TLDBTYPE
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private ReadOnly Property Adapter() As System.Data.OleDb.OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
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
            Me._adapter = New System.Data.OleDb.OleDbDataAdapter()
            Dim tableMapping As System.Data.Common.DataTableMapping = New System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "tblGroupMembership"
            tableMapping.ColumnMappings.Add("Group_ID", "Group_ID")
            tableMapping.ColumnMappings.Add("User_ID", "User_ID")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New System.Data.OleDb.OleDbCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [tblGroupMembership] WHERE (([Group_ID] = ?) AND ([User_ID] = ?))"
            Me._adapter.DeleteCommand.CommandType = System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Group_ID", System.Data.OleDb.OleDbType.BigInt, 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Group_ID", System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.DeleteCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_User_ID", System.Data.OleDb.OleDbType.BigInt, 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "User_ID", System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.InsertCommand = New System.Data.OleDb.OleDbCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [tblGroupMembership] ([Group_ID], [User_ID]) VALUES (?, ?)"
            Me._adapter.InsertCommand.CommandType = System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Group_ID", System.Data.OleDb.OleDbType.BigInt, 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Group_ID", System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("User_ID", System.Data.OleDb.OleDbType.BigInt, 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "User_ID", System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand = New System.Data.OleDb.OleDbCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE [tblGroupMembership] SET [Group_ID] = ?, [User_ID] = ? WHERE (([Group_ID]"& _ 
                " = ?) AND ([User_ID] = ?))"
            Me._adapter.UpdateCommand.CommandType = System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Group_ID", System.Data.OleDb.OleDbType.BigInt, 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Group_ID", System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("User_ID", System.Data.OleDb.OleDbType.BigInt, 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "User_ID", System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Group_ID", System.Data.OleDb.OleDbType.BigInt, 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Group_ID", System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_User_ID", System.Data.OleDb.OleDbType.BigInt, 0, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "User_ID", System.Data.DataRowVersion.Original, false, Nothing))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New System.Data.OleDb.OleDbConnection()
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New System.Data.OleDb.OleDbCommand(14) {}
            Me._commandCollection(0) = New System.Data.OleDb.OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT Group_ID, User_ID FROM tblGroupMembership"
            Me._commandCollection(0).CommandType = System.Data.CommandType.Text
            Me._commandCollection(1) = New System.Data.OleDb.OleDbCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "SELECT COUNT(*) FROM tblGroupMembership WHERE (Group_ID = ?) AND (User_ID = ?)"
            Me._commandCollection(1).CommandType = System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New System.Data.OleDb.OleDbParameter("Group_ID", System.Data.OleDb.OleDbType.BigInt, 8, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Group_ID", System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(1).Parameters.Add(New System.Data.OleDb.OleDbParameter("User_ID", System.Data.OleDb.OleDbType.BigInt, 8, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "User_ID", System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(2) = New System.Data.OleDb.OleDbCommand()
            Me._commandCollection(2).Connection = Me.Connection
            Me._commandCollection(2).CommandText = "DELETE FROM tblGroupMembership"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHERE     (Group_ID = ?)"
            Me._commandCollection(2).CommandType = System.Data.CommandType.Text
            Me._commandCollection(2).Parameters.Add(New System.Data.OleDb.OleDbParameter("Group_ID", System.Data.OleDb.OleDbType.BigInt, 8, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Group_ID", System.Data.DataRowVersion.Original, false, Nothing))
            Me._commandCollection(3) = New System.Data.OleDb.OleDbCommand()
            Me._commandCollection(3).Connection = Me.Connection
            Me._commandCollection(3).CommandText = "SELECT     TOP (100) tblUsers.User_ID, tblUsers.Username, tblUsers.User_FullN"& _ 
                "ame, tblUsers.User_ID AS Group_ID"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM         tblUsers INNER JO"& _ 
                "IN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                      tblWorkshopUsers ON tblWorkshopUsers.User_ID ="& _ 
                " tblUsers.User_ID"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHERE     (tblUsers.Username LIKE ?) AND (COAL"& _ 
                "ESCE (tblUsers.User_Deleted, 0) = 0) AND (tblWorkshopUsers.Workshop_ID = ?) AN"& _ 
                "D "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                      (tblUsers.User_ID NOT IN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                    "& _ 
                "      (SELECT     User_ID"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                            FROM     "& _ 
                "     tblGroupMembership"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                            WHERE     "& _ 
                " (Group_ID = ?)))"
            Me._commandCollection(3).CommandType = System.Data.CommandType.Text
            Me._commandCollection(3).Parameters.Add(New System.Data.OleDb.OleDbParameter("Username", System.Data.OleDb.OleDbType.WChar, 50, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Username", System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(3).Parameters.Add(New System.Data.OleDb.OleDbParameter("Workshop_ID", System.Data.OleDb.OleDbType.BigInt, 8, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Workshop_ID", System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(3).Parameters.Add(New System.Data.OleDb.OleDbParameter("Group_ID", System.Data.OleDb.OleDbType.BigInt, 8, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Group_ID", System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(4) = New System.Data.OleDb.OleDbCommand()
            Me._commandCollection(4).Connection = Me.Connection
            Me._commandCollection(4).CommandText = "/* Group_ID added because TableAdapter want not null Group_ID column to exist*/"& _ 
                Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SELECT     TOP (100) User_ID, Username, User_FullName, User_ID AS Gro"& _ 
                "up_ID"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM         tblUsers"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHERE     (User_ID NOT IN"& _ 
                ""&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                          (SELECT     User_ID"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"               "& _ 
                "             FROM          tblGroupMembership"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                            "& _ 
                "WHERE      (Group_ID = ?))) AND (Username LIKE ?) AND (COALESCE (User_Deleted, 0) = 0)"
            Me._commandCollection(4).CommandType = System.Data.CommandType.Text
            Me._commandCollection(4).Parameters.Add(New System.Data.OleDb.OleDbParameter("Group_ID", System.Data.OleDb.OleDbType.BigInt, 8, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Group_ID", System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(4).Parameters.Add(New System.Data.OleDb.OleDbParameter("Username", System.Data.OleDb.OleDbType.WChar, 50, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Username", System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(5) = New System.Data.OleDb.OleDbCommand()
            Me._commandCollection(5).Connection = Me.Connection
            Me._commandCollection(5).CommandText = "SELECT Group_ID, User_ID FROM tblGroupMembership WHERE Group_ID = ?"
            Me._commandCollection(5).CommandType = System.Data.CommandType.Text
            Me._commandCollection(5).Parameters.Add(New System.Data.OleDb.OleDbParameter("Group_ID", System.Data.OleDb.OleDbType.BigInt, 8, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Group_ID", System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(6) = New System.Data.OleDb.OleDbCommand()
            Me._commandCollection(6).Connection = Me.Connection
            Me._commandCollection(6).CommandText = "SELECT Group_ID, User_ID FROM tblGroupMembership WHERE (Group_ID = ?) AND (User_"& _ 
                "ID = ?)"
            Me._commandCollection(6).CommandType = System.Data.CommandType.Text
            Me._commandCollection(6).Parameters.Add(New System.Data.OleDb.OleDbParameter("Group_ID", System.Data.OleDb.OleDbType.BigInt, 8, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Group_ID", System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(6).Parameters.Add(New System.Data.OleDb.OleDbParameter("User_ID", System.Data.OleDb.OleDbType.BigInt, 8, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "User_ID", System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(7) = New System.Data.OleDb.OleDbCommand()
            Me._commandCollection(7).Connection = Me.Connection
            Me._commandCollection(7).CommandText = "SELECT Group_ID, User_ID FROM tblGroupMembership WHERE User_ID = ?"
            Me._commandCollection(7).CommandType = System.Data.CommandType.Text
            Me._commandCollection(7).Parameters.Add(New System.Data.OleDb.OleDbParameter("User_ID", System.Data.OleDb.OleDbType.BigInt, 8, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "User_ID", System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(8) = New System.Data.OleDb.OleDbCommand()
            Me._commandCollection(8).Connection = Me.Connection
            Me._commandCollection(8).CommandText = "SELECT tblGroupMembership.Group_ID, tblGroupMembership.User_ID FROM tblGroupMemb"& _ 
                "ership INNER JOIN tblGroups ON tblGroupMembership.Group_ID = tblGroups.Group_ID "& _ 
                "WHERE (tblGroupMembership.User_ID = ?) AND (tblGroups.Group_Workshop_ID = ?)"
            Me._commandCollection(8).CommandType = System.Data.CommandType.Text
            Me._commandCollection(8).Parameters.Add(New System.Data.OleDb.OleDbParameter("User_ID", System.Data.OleDb.OleDbType.BigInt, 8, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "User_ID", System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(8).Parameters.Add(New System.Data.OleDb.OleDbParameter("Workshop_ID", System.Data.OleDb.OleDbType.BigInt, 8, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Group_Workshop_ID", System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(9) = New System.Data.OleDb.OleDbCommand()
            Me._commandCollection(9).Connection = Me.Connection
            Me._commandCollection(9).CommandText = "/* Group_ID added because TableAdapter want not null Group_ID column to exist*/"& _ 
                Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SELECT     TOP (100) tblUsers.User_ID, tblUsers.Username, tblUsers.U"& _ 
                "ser_FullName, tblUsers.User_ID as Group_ID"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM         tblUsers INNER JO"& _ 
                "IN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                      tblGroupMembership ON tblGroupMembership.U"& _ 
                "ser_ID = tblUsers.User_ID"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHERE     (tblGroupMembership.Group_ID ="& _ 
                " ?) AND (tblUsers.Username LIKE ?)"
            Me._commandCollection(9).CommandType = System.Data.CommandType.Text
            Me._commandCollection(9).Parameters.Add(New System.Data.OleDb.OleDbParameter("Group_ID", System.Data.OleDb.OleDbType.BigInt, 8, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Group_ID", System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(9).Parameters.Add(New System.Data.OleDb.OleDbParameter("Username", System.Data.OleDb.OleDbType.WChar, 50, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Username", System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(10) = New System.Data.OleDb.OleDbCommand()
            Me._commandCollection(10).Connection = Me.Connection
            Me._commandCollection(10).CommandText = "SELECT tblGroupMembership.Group_ID, tblGroupMembership.User_ID FROM tblGroupMemb"& _ 
                "ership INNER JOIN tblGroups ON tblGroupMembership.Group_ID = tblGroups.Group_ID "& _ 
                "WHERE (tblGroupMembership.User_ID = ?) AND (tblGroups.Group_Workshop_ID is null)"
            Me._commandCollection(10).CommandType = System.Data.CommandType.Text
            Me._commandCollection(10).Parameters.Add(New System.Data.OleDb.OleDbParameter("User_ID", System.Data.OleDb.OleDbType.BigInt, 8, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "User_ID", System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(11) = New System.Data.OleDb.OleDbCommand()
            Me._commandCollection(11).Connection = Me.Connection
            Me._commandCollection(11).CommandText = "SELECT tblGroupMembership.Group_ID, tblGroupMembership.User_ID FROM tblGroupMemb"& _ 
                "ership INNER JOIN tblGroups ON tblGroupMembership.Group_ID = tblGroups.Group_ID "& _ 
                "WHERE (tblGroupMembership.User_ID = ?) AND (tblGroups.Group_Workshop_ID is null "& _ 
                "or tblGroups.Group_Workshop_ID = ?)"
            Me._commandCollection(11).CommandType = System.Data.CommandType.Text
            Me._commandCollection(11).Parameters.Add(New System.Data.OleDb.OleDbParameter("User_ID", System.Data.OleDb.OleDbType.BigInt, 8, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "User_ID", System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(11).Parameters.Add(New System.Data.OleDb.OleDbParameter("Group_Workshop_ID", System.Data.OleDb.OleDbType.BigInt, 8, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Group_Workshop_ID", System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(12) = New System.Data.OleDb.OleDbCommand()
            Me._commandCollection(12).Connection = Me.Connection
            Me._commandCollection(12).CommandText = "SELECT tblGroupMembership.Group_ID, tblGroupMembership.User_ID FROM tblGroupMemb"& _ 
                "ership INNER JOIN tblGroups ON tblGroupMembership.Group_ID = tblGroups.Group_ID "& _ 
                "WHERE (tblGroupMembership.User_ID = ?) AND ((tblGroups.Group_Workshop_ID = ?) or"& _ 
                " (tblGroups.Group_Workshop_ID is null))"
            Me._commandCollection(12).CommandType = System.Data.CommandType.Text
            Me._commandCollection(12).Parameters.Add(New System.Data.OleDb.OleDbParameter("User_ID", System.Data.OleDb.OleDbType.BigInt, 8, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "User_ID", System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(12).Parameters.Add(New System.Data.OleDb.OleDbParameter("Group_Workshop_ID", System.Data.OleDb.OleDbType.BigInt, 8, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Group_Workshop_ID", System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(13) = New System.Data.OleDb.OleDbCommand()
            Me._commandCollection(13).Connection = Me.Connection
            Me._commandCollection(13).CommandText = "SELECT tblGroupMembership.Group_ID, tblGroupMembership.User_ID FROM tblGroupMember"& _ 
                "ship INNER JOIN tblGroups ON tblGroupMembership.Group_ID = tblGroups.Group_ID W"& _ 
                "HERE (tblGroups.Group_Workshop_ID IS NOT NULL) AND (tblGroupMembership.User_ID ="& _ 
                " ?)"
            Me._commandCollection(13).CommandType = System.Data.CommandType.Text
            Me._commandCollection(13).Parameters.Add(New System.Data.OleDb.OleDbParameter("User_ID", System.Data.OleDb.OleDbType.BigInt, 8, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "User_ID", System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(14) = New System.Data.OleDb.OleDbCommand()
            Me._commandCollection(14).Connection = Me.Connection
            Me._commandCollection(14).CommandText = "DELETE FROM tblGroupMembership"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHERE     (User_ID = ?) AND (Grou"& _ 
                "p_ID = ?)"
            Me._commandCollection(14).CommandType = System.Data.CommandType.Text
            Me._commandCollection(14).Parameters.Add(New System.Data.OleDb.OleDbParameter("User_ID", System.Data.OleDb.OleDbType.BigInt, 8, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "User_ID", System.Data.DataRowVersion.Original, false, Nothing))
            Me._commandCollection(14).Parameters.Add(New System.Data.OleDb.OleDbParameter("Group_ID", System.Data.OleDb.OleDbType.BigInt, 8, System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "Group_ID", System.Data.DataRowVersion.Original, false, Nothing))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)>  _
        Public Overloads Overridable Function GetAll() As TLGroupMembership.tblGroupMembershipDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As TLGroupMembership.tblGroupMembershipDataTable = New TLGroupMembership.tblGroupMembershipDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetAvailableByGroupIDWorkshopID(ByVal Username As String, ByVal Workshop_ID As Long, ByVal Group_ID As Long) As TLGroupMembership.tblGroupMembershipDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(3)
            If (Username Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Username")
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(Username,String)
            End If
            Me.Adapter.SelectCommand.Parameters(1).Value = CType(Workshop_ID,Long)
            Me.Adapter.SelectCommand.Parameters(2).Value = CType(Group_ID,Long)
            Dim dataTable As TLGroupMembership.tblGroupMembershipDataTable = New TLGroupMembership.tblGroupMembershipDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetAvailableUsersByGroupID(ByVal Group_ID As Long, ByVal Username As String) As TLGroupMembership.tblGroupMembershipDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(4)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(Group_ID,Long)
            If (Username Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Username")
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(Username,String)
            End If
            Dim dataTable As TLGroupMembership.tblGroupMembershipDataTable = New TLGroupMembership.tblGroupMembershipDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetByGroupID(ByVal Group_ID As Long) As TLGroupMembership.tblGroupMembershipDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(5)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(Group_ID,Long)
            Dim dataTable As TLGroupMembership.tblGroupMembershipDataTable = New TLGroupMembership.tblGroupMembershipDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetByGroupIDUserID(ByVal Group_ID As Long, ByVal User_ID As Long) As TLGroupMembership.tblGroupMembershipDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(6)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(Group_ID,Long)
            Me.Adapter.SelectCommand.Parameters(1).Value = CType(User_ID,Long)
            Dim dataTable As TLGroupMembership.tblGroupMembershipDataTable = New TLGroupMembership.tblGroupMembershipDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetByUserID(ByVal User_ID As Long) As TLGroupMembership.tblGroupMembershipDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(7)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(User_ID,Long)
            Dim dataTable As TLGroupMembership.tblGroupMembershipDataTable = New TLGroupMembership.tblGroupMembershipDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetByUserIDWorkshopID(ByVal User_ID As Long, ByVal Workshop_ID As Global.System.Nullable(Of Long)) As TLGroupMembership.tblGroupMembershipDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(8)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(User_ID,Long)
            If (Workshop_ID.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(Workshop_ID.Value,Long)
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            Dim dataTable As TLGroupMembership.tblGroupMembershipDataTable = New TLGroupMembership.tblGroupMembershipDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetCurrentUsersByGroupID(ByVal Group_ID As Long, ByVal Username As String) As TLGroupMembership.tblGroupMembershipDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(9)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(Group_ID,Long)
            If (Username Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Username")
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(Username,String)
            End If
            Dim dataTable As TLGroupMembership.tblGroupMembershipDataTable = New TLGroupMembership.tblGroupMembershipDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetGlobalByUserID(ByVal User_ID As Long) As TLGroupMembership.tblGroupMembershipDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(10)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(User_ID,Long)
            Dim dataTable As TLGroupMembership.tblGroupMembershipDataTable = New TLGroupMembership.tblGroupMembershipDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetSystemAndWorkhopGroups(ByVal User_ID As Long, ByVal Group_Workshop_ID As Global.System.Nullable(Of Long)) As TLGroupMembership.tblGroupMembershipDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(11)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(User_ID,Long)
            If (Group_Workshop_ID.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(Group_Workshop_ID.Value,Long)
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            Dim dataTable As TLGroupMembership.tblGroupMembershipDataTable = New TLGroupMembership.tblGroupMembershipDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetUserPermissions(ByVal User_ID As Long, ByVal Group_Workshop_ID As Global.System.Nullable(Of Long)) As TLGroupMembership.tblGroupMembershipDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(12)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(User_ID,Long)
            If (Group_Workshop_ID.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(Group_Workshop_ID.Value,Long)
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            Dim dataTable As TLGroupMembership.tblGroupMembershipDataTable = New TLGroupMembership.tblGroupMembershipDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetWorkshopGroupsByUserID(ByVal User_ID As Long) As TLGroupMembership.tblGroupMembershipDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(13)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(User_ID,Long)
            Dim dataTable As TLGroupMembership.tblGroupMembershipDataTable = New TLGroupMembership.tblGroupMembershipDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As TLGroupMembership.tblGroupMembershipDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataSet As TLGroupMembership) As Integer
            Return Me.Adapter.Update(dataSet, "tblGroupMembership")
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRow As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(New Global.System.Data.DataRow() {dataRow})
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(dataRows)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Delete, true)>  _
        Public Overloads Overridable Function Delete(ByVal Original_Group_ID As Long, ByVal Original_User_ID As Long) As Integer
            Me.Adapter.DeleteCommand.Parameters(0).Value = CType(Original_Group_ID,Long)
            Me.Adapter.DeleteCommand.Parameters(1).Value = CType(Original_User_ID,Long)
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.DeleteCommand.Connection.State
            If ((Me.Adapter.DeleteCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.DeleteCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.DeleteCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.DeleteCommand.Connection.Close
                End If
            End Try
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert(ByVal Group_ID As Long, ByVal User_ID As Long) As Integer
            Me.Adapter.InsertCommand.Parameters(0).Value = CType(Group_ID,Long)
            Me.Adapter.InsertCommand.Parameters(1).Value = CType(User_ID,Long)
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.InsertCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.InsertCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close
                End If
            End Try
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update(ByVal Group_ID As Long, ByVal User_ID As Long, ByVal Original_Group_ID As Long, ByVal Original_User_ID As Long) As Integer
            Me.Adapter.UpdateCommand.Parameters(0).Value = CType(Group_ID,Long)
            Me.Adapter.UpdateCommand.Parameters(1).Value = CType(User_ID,Long)
            Me.Adapter.UpdateCommand.Parameters(2).Value = CType(Original_Group_ID,Long)
            Me.Adapter.UpdateCommand.Parameters(3).Value = CType(Original_User_ID,Long)
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.UpdateCommand.Connection.State
            If ((Me.Adapter.UpdateCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.UpdateCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.UpdateCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.UpdateCommand.Connection.Close
                End If
            End Try
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update(ByVal Original_Group_ID As Long, ByVal Original_User_ID As Long) As Integer
            Return Me.Update(Original_Group_ID, Original_User_ID, Original_Group_ID, Original_User_ID)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function CheckGroupIDUserID(ByVal Group_ID As Long, ByVal User_ID As Long) As Object
            Dim command As Global.System.Data.OleDb.OleDbCommand = Me.CommandCollection(1)
            command.Parameters(0).Value = CType(Group_ID,Long)
            command.Parameters(1).Value = CType(User_ID,Long)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Object
            Try 
                returnValue = command.ExecuteScalar
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            If ((returnValue Is Nothing)  _
                        OrElse (returnValue.GetType Is GetType(Global.System.DBNull))) Then
                Return Nothing
            Else
                Return returnValue
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Delete, false)>  _
        Public Overloads Overridable Function DeleteByGroupID(ByVal Group_ID As Long) As Integer
            Dim command As Global.System.Data.OleDb.OleDbCommand = Me.CommandCollection(2)
            command.Parameters(0).Value = CType(Group_ID,Long)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Delete, false)>  _
        Public Overloads Overridable Function RemoveUserFromGroup(ByVal User_ID As Long, ByVal Group_ID As Long) As Integer
            Dim command As Global.System.Data.OleDb.OleDbCommand = Me.CommandCollection(14)
            command.Parameters(0).Value = CType(User_ID,Long)
            command.Parameters(1).Value = CType(Group_ID,Long)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        Public Property SQLTransaction() As System.Data.OleDb.OleDbTransaction
            Get
                Return Me.Adapter.InsertCommand.Transaction
            End Get
            Set
                If value Is Nothing Then
                Else
                    If Me._adapter Is Nothing Or Me._commandCollection Is Nothing Then
                        InitAdapter()
                        If Me.m_dbtype = TLDBUtils.Enumerations.TLDBTYPE.FIREBIRD Then TLDBUtils.DAL.DALUtils.PrepareSQLForFirebird(Me._adapter, Me.CommandCollection)
                    End If
                    Connection = value.Connection
                    Me._adapter.AcceptChangesDuringUpdate = False
                    Dim com As System.Data.OleDb.OleDbCommand
                    For Each com In Me._commandCollection
                        com.Transaction = value
                    Next
                    Me._adapter.InsertCommand.Transaction = value
                    Me._adapter.UpdateCommand.Transaction = value
                    Me._adapter.DeleteCommand.Transaction = value
                End If
            End Set
        End Property
        
        Protected ReadOnly Property DataAdapter() As System.Data.OleDb.OleDbDataAdapter
            Get
                Return Me.Adapter
            End Get
        End Property
    End Class
    
End Namespace
