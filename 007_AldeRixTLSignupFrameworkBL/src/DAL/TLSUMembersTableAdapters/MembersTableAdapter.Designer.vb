Namespace DAL.TLSUMembersTableAdapters
    
    Partial Public Class MembersTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private _connection As Global.System.Data.OleDb.OleDbConnection
        
        Private _commandCollection() As Global.System.Data.OleDb.OleDbCommand

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.OleDb.OleDbConnection()
            Me._connection.ConnectionString = My.MySettings.Default.ConnectionString1
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.OleDb.OleDbCommand(8) {}
            Me._commandCollection(0) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT        MEMBER_ID, NAME, ADMIN_LOGIN, ADMIN_PASSWORD, ADMIN_PASSWORD_SALT" & _ 
                ", COMPANY_NAME, ISACTIVE, DB_TYPE, CONNECTION_STRING, SSL, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                   " & _ 
                "      DedicatedServer, Storage, UserNumber, Title, FirstName, LastName, email, phone" & _ 
                ", admin_firstName, admin_lastName, admin_email, subscription_id, currentprice, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                   " & _ 
                "      license_id, trial_startdate, member_guid, trial_days, address, Account_Type, o" & _ 
                "rigin, signle_user_signup, published, charge_amount, City, State, Zip, Country, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                   " & _ 
                "      single_user_mode, appmarketed, bank_routing_no, bank_account_no, last_status_em" & _ 
                "ail_check, Creator_ID, apps_total_quota, apps_per_day_quota" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "FROM            MEMBERS"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "SELECT ADMIN_LOGIN, ADMIN_PASSWORD, ADMIN_PASSWORD_SALT, Account_Type, COMPANY_NA" & _ 
                "ME, CONNECTION_STRING, City, Country, Creator_ID, DB_TYPE, DedicatedServer, First" & _ 
                "Name, ISACTIVE, LastName, MEMBER_ID, NAME, SSL, State, Storage, Title, UserNumbe" & _ 
                "r, Zip, address, admin_email, admin_firstName, admin_lastName, appmarketed, apps" & _ 
                "_per_day_quota, apps_total_quota, bank_account_no, bank_routing_no, charge_amoun" & _ 
                "t, currentprice, email, last_status_email_check, license_id, member_guid, origin" & _ 
                ", phone, published, signle_user_signup, single_user_mode, subscription_id, trial" & _ 
                "_days, trial_startdate FROM MEMBERS WHERE (Account_Type = ?) AND (COMPANY_NAME =" & _ 
                " ?) AND (COALESCE (origin, '') = ?)"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Account_Type", Global.System.Data.OleDb.OleDbType.[Integer], 4, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Account_Type", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("COMPANY_NAME", Global.System.Data.OleDb.OleDbType.[Char], 100, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "COMPANY_NAME", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Param3", Global.System.Data.OleDb.OleDbType.VarChar, 1024, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(2) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(2).Connection = Me.Connection
            Me._commandCollection(2).CommandText = "SELECT ADMIN_LOGIN, ADMIN_PASSWORD, ADMIN_PASSWORD_SALT, Account_Type, COMPANY_NA" & _ 
                "ME, CONNECTION_STRING, City, Country, Creator_ID, DB_TYPE, DedicatedServer, First" & _ 
                "Name, ISACTIVE, LastName, MEMBER_ID, NAME, SSL, State, Storage, Title, UserNumbe" & _ 
                "r, Zip, address, admin_email, admin_firstName, admin_lastName, appmarketed, apps" & _ 
                "_per_day_quota, apps_total_quota, bank_account_no, bank_routing_no, charge_amoun" & _ 
                "t, currentprice, email, last_status_email_check, license_id, member_guid, origin" & _ 
                ", phone, published, signle_user_signup, single_user_mode, subscription_id, trial" & _ 
                "_days, trial_startdate FROM MEMBERS WHERE (COMPANY_NAME = ?) AND (COALESCE (origi" & _ 
                "n, '') = ?)"
            Me._commandCollection(2).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("COMPANY_NAME", Global.System.Data.OleDb.OleDbType.[Char], 100, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "COMPANY_NAME", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Param2", Global.System.Data.OleDb.OleDbType.VarChar, 1024, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(3) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(3).Connection = Me.Connection
            Me._commandCollection(3).CommandText = "SELECT ADMIN_LOGIN, ADMIN_PASSWORD, ADMIN_PASSWORD_SALT, Account_Type, COMPANY_NA" & _ 
                "ME, CONNECTION_STRING, City, Country, Creator_ID, DB_TYPE, DedicatedServer, First" & _ 
                "Name, ISACTIVE, LastName, MEMBER_ID, NAME, SSL, State, Storage, Title, UserNumbe" & _ 
                "r, Zip, address, admin_email, admin_firstName, admin_lastName, appmarketed, apps" & _ 
                "_per_day_quota, apps_total_quota, bank_account_no, bank_routing_no, charge_amoun" & _ 
                "t, currentprice, email, last_status_email_check, license_id, member_guid, origin" & _ 
                ", phone, published, signle_user_signup, single_user_mode, subscription_id, trial" & _ 
                "_days, trial_startdate FROM MEMBERS WHERE (Account_Type = ?) AND (COMPANY_NAME =" & _ 
                " ?) AND (NAME = ?) AND (COALESCE (origin, '') = ?)"
            Me._commandCollection(3).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(3).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Account_Type", Global.System.Data.OleDb.OleDbType.[Integer], 4, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Account_Type", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(3).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("COMPANY_NAME", Global.System.Data.OleDb.OleDbType.[Char], 100, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "COMPANY_NAME", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(3).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("NAME", Global.System.Data.OleDb.OleDbType.[Char], 50, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "NAME", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(3).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Param4", Global.System.Data.OleDb.OleDbType.VarChar, 1024, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(4) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(4).Connection = Me.Connection
            Me._commandCollection(4).CommandText = "SELECT        MEMBERS.MEMBER_ID, MEMBERS.NAME, MEMBERS.ADMIN_LOGIN, MEMBERS.ADMIN" & _ 
                "_PASSWORD, MEMBERS.ADMIN_PASSWORD_SALT, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                         MEMBERS.COMPANY_NAME, MEMBERS" & _ 
                ".ISACTIVE, MEMBERS.DB_TYPE, MEMBERS.CONNECTION_STRING, MEMBERS.SSL, MEMBERS.Dedic" & _ 
                "atedServer, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                         MEMBERS.Storage, MEMBERS.UserNumber, MEMBERS.Title" & _ 
                ", MEMBERS.FirstName, MEMBERS.LastName, MEMBERS.email, MEMBERS.phone, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        " & _ 
                " MEMBERS.admin_firstName, MEMBERS.admin_lastName, MEMBERS.admin_email, MEMBERS.su" & _ 
                "bscription_id, MEMBERS.currentprice, MEMBERS.license_id, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                         MEMBE" & _ 
                "RS.trial_startdate, MEMBERS.member_guid, MEMBERS.trial_days, MEMBERS.address, MEM" & _ 
                "BERS.Account_Type, MEMBERS.origin, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                         MEMBERS.signle_user_signup, M" & _ 
                "EMBERS.published, MEMBERS.charge_amount, MEMBERS.City, MEMBERS.State, MEMBERS.Zip" & _ 
                ", MEMBERS.Country, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                         MEMBERS.single_user_mode, MEMBERS.appm" & _ 
                "arketed, MEMBERS.bank_routing_no, MEMBERS.bank_account_no, MEMBERS.last_status_em" & _ 
                "ail_check, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                         MEMBERS.Creator_ID, member_info.member_info_id, m" & _ 
                "ember_info.app_title, member_info.app_descr, member_info.keywords, member_info.p" & _ 
                "ublisher_title" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "FROM            MEMBERS INNER JOIN" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                         member_info ON M" & _ 
                "EMBERS.MEMBER_ID = member_info.member_id" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "WHERE        (MEMBERS.Creator_ID = ?)"
            Me._commandCollection(4).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(4).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Creator_ID", Global.System.Data.OleDb.OleDbType.BigInt, 8, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Creator_ID", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(5) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(5).Connection = Me.Connection
            Me._commandCollection(5).CommandText = "SELECT ADMIN_LOGIN, ADMIN_PASSWORD, ADMIN_PASSWORD_SALT, Account_Type, COMPANY_NA" & _ 
                "ME, CONNECTION_STRING, City, Country, Creator_ID, DB_TYPE, DedicatedServer, First" & _ 
                "Name, ISACTIVE, LastName, MEMBER_ID, NAME, SSL, State, Storage, Title, UserNumbe" & _ 
                "r, Zip, address, admin_email, admin_firstName, admin_lastName, appmarketed, apps" & _ 
                "_per_day_quota, apps_total_quota, bank_account_no, bank_routing_no, charge_amoun" & _ 
                "t, currentprice, email, last_status_email_check, license_id, member_guid, origin" & _ 
                ", phone, published, signle_user_signup, single_user_mode, subscription_id, trial" & _ 
                "_days, trial_startdate FROM MEMBERS WHERE (admin_email = ?) AND (origin = ?) AND " & _ 
                "(ISACTIVE = 1) AND (Account_Type = ?)"
            Me._commandCollection(5).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(5).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("admin_email", Global.System.Data.OleDb.OleDbType.[Char], 50, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "admin_email", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(5).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("origin", Global.System.Data.OleDb.OleDbType.[Char], 100, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "origin", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(5).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Account_Type", Global.System.Data.OleDb.OleDbType.[Integer], 4, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "Account_Type", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(6) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(6).Connection = Me.Connection
            Me._commandCollection(6).CommandText = "SELECT ADMIN_LOGIN, ADMIN_PASSWORD, ADMIN_PASSWORD_SALT, Account_Type, COMPANY_NA" & _ 
                "ME, CONNECTION_STRING, City, Country, Creator_ID, DB_TYPE, DedicatedServer, First" & _ 
                "Name, ISACTIVE, LastName, MEMBER_ID, NAME, SSL, State, Storage, Title, UserNumbe" & _ 
                "r, Zip, address, admin_email, admin_firstName, admin_lastName, appmarketed, apps" & _ 
                "_per_day_quota, apps_total_quota, bank_account_no, bank_routing_no, charge_amoun" & _ 
                "t, currentprice, email, last_status_email_check, license_id, member_guid, origin" & _ 
                ", phone, published, signle_user_signup, single_user_mode, subscription_id, trial" & _ 
                "_days, trial_startdate FROM MEMBERS WHERE (member_guid = ?)"
            Me._commandCollection(6).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(6).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("member_guid", Global.System.Data.OleDb.OleDbType.[Char], 38, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "member_guid", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(7) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(7).Connection = Me.Connection
            Me._commandCollection(7).CommandText = "SELECT ADMIN_LOGIN, ADMIN_PASSWORD, ADMIN_PASSWORD_SALT, Account_Type, COMPANY_NA" & _ 
                "ME, CONNECTION_STRING, City, Country, Creator_ID, DB_TYPE, DedicatedServer, First" & _ 
                "Name, ISACTIVE, LastName, MEMBER_ID, NAME, SSL, State, Storage, Title, UserNumbe" & _ 
                "r, Zip, address, admin_email, admin_firstName, admin_lastName, appmarketed, apps" & _ 
                "_per_day_quota, apps_total_quota, bank_account_no, bank_routing_no, charge_amoun" & _ 
                "t, currentprice, email, last_status_email_check, license_id, member_guid, origin" & _ 
                ", phone, published, signle_user_signup, single_user_mode, subscription_id, trial" & _ 
                "_days, trial_startdate FROM MEMBERS WHERE (MEMBER_ID = ?)"
            Me._commandCollection(7).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(7).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("MEMBER_ID", Global.System.Data.OleDb.OleDbType.BigInt, 8, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "MEMBER_ID", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(8) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(8).Connection = Me.Connection
            Me._commandCollection(8).CommandText = "SELECT ADMIN_LOGIN, ADMIN_PASSWORD, ADMIN_PASSWORD_SALT, Account_Type, COMPANY_NA" & _ 
                "ME, CONNECTION_STRING, City, Country, Creator_ID, DB_TYPE, DedicatedServer, First" & _ 
                "Name, ISACTIVE, LastName, MEMBER_ID, NAME, SSL, State, Storage, Title, UserNumbe" & _ 
                "r, Zip, address, admin_email, admin_firstName, admin_lastName, appmarketed, apps" & _ 
                "_per_day_quota, apps_total_quota, bank_account_no, bank_routing_no, charge_amoun" & _ 
                "t, currentprice, email, last_status_email_check, license_id, member_guid, origin" & _ 
                ", phone, published, signle_user_signup, single_user_mode, subscription_id, trial" & _ 
                "_days, trial_startdate FROM MEMBERS WHERE (origin = ?)"
            Me._commandCollection(8).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(8).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("origin", Global.System.Data.OleDb.OleDbType.[Char], 100, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "origin", Global.System.Data.DataRowVersion.Current, false, Nothing))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)>  _
        Public Overridable Overloads Function GetAll() As TLSUMembers.MembersDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As TLSUMembers.MembersDataTable = New TLSUMembers.MembersDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overridable Overloads Function GetByCompanyAndTypeBL(ByVal Account_Type As Global.System.Nullable(Of Integer), ByVal COMPANY_NAME As String, ByVal Param3 As String) As TLSUMembers.MembersDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            If (Account_Type.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(Account_Type.Value,Integer)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (COMPANY_NAME Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(COMPANY_NAME,String)
            End If
            If (Param3 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Param3")
            Else
                Me.Adapter.SelectCommand.Parameters(2).Value = CType(Param3,String)
            End If
            Dim dataTable As TLSUMembers.MembersDataTable = New TLSUMembers.MembersDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overridable Overloads Function GetByCompanyNameBL(ByVal COMPANY_NAME As String, ByVal Param2 As String) As TLSUMembers.MembersDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(2)
            If (COMPANY_NAME Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(COMPANY_NAME,String)
            End If
            If (Param2 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Param2")
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(Param2,String)
            End If
            Dim dataTable As TLSUMembers.MembersDataTable = New TLSUMembers.MembersDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overridable Overloads Function GetByCompanyTypeNameBL(ByVal Account_Type As Global.System.Nullable(Of Integer), ByVal COMPANY_NAME As String, ByVal NAME As String, ByVal Param4 As String) As TLSUMembers.MembersDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(3)
            If (Account_Type.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(Account_Type.Value,Integer)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (COMPANY_NAME Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(COMPANY_NAME,String)
            End If
            If (NAME Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(2).Value = CType(NAME,String)
            End If
            If (Param4 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Param4")
            Else
                Me.Adapter.SelectCommand.Parameters(3).Value = CType(Param4,String)
            End If
            Dim dataTable As TLSUMembers.MembersDataTable = New TLSUMembers.MembersDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overridable Overloads Function GetByCreatorID(ByVal Creator_ID As Global.System.Nullable(Of Long)) As TLSUMembers.MembersDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(4)
            If (Creator_ID.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(Creator_ID.Value,Long)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            Dim dataTable As TLSUMembers.MembersDataTable = New TLSUMembers.MembersDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overridable Overloads Function GetByEmailOriginType(ByVal admin_email As String, ByVal origin As String, ByVal Account_Type As Global.System.Nullable(Of Integer)) As TLSUMembers.MembersDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(5)
            If (admin_email Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(admin_email,String)
            End If
            If (origin Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(origin,String)
            End If
            If (Account_Type.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(2).Value = CType(Account_Type.Value,Integer)
            Else
                Me.Adapter.SelectCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            Dim dataTable As TLSUMembers.MembersDataTable = New TLSUMembers.MembersDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overridable Overloads Function GetByGUID(ByVal member_guid As String) As TLSUMembers.MembersDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(6)
            If (member_guid Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(member_guid,String)
            End If
            Dim dataTable As TLSUMembers.MembersDataTable = New TLSUMembers.MembersDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overridable Overloads Function GetByMemberID(ByVal MEMBER_ID As Long) As TLSUMembers.MembersDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(7)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(MEMBER_ID,Long)
            Dim dataTable As TLSUMembers.MembersDataTable = New TLSUMembers.MembersDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overridable Overloads Function GetByOrigin(ByVal origin As String) As TLSUMembers.MembersDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(8)
            If (origin Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(origin,String)
            End If
            Dim dataTable As TLSUMembers.MembersDataTable = New TLSUMembers.MembersDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overridable Overloads Function Update(ByVal dataTable As TLSUMembers.MembersDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overridable Overloads Function Update(ByVal dataSet As TLSUMembers) As Integer
            Return Me.Adapter.Update(dataSet, "Members")
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overridable Overloads Function Update(ByVal dataRow As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(New Global.System.Data.DataRow() {dataRow})
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overridable Overloads Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(dataRows)
        End Function
    End Class
    
End Namespace
