Imports System.Reflection
Imports System.Runtime.InteropServices.Marshal
Imports AldeRix.TLSignupFrameworkBL.DAL
Imports AldeRix.TLSignupFrameworkBL.BLL
Imports System.Security.Cryptography
Imports AldeRix.TLFramework
Imports AldeRix.TLDBUtils

''' <summary>
''' Signup framework main class. This class provides access to the signup framework functions
''' </summary>
Public Class SignupFramework
    ''' <summary>
    ''' Settings are captured at construction. tlconn builds the connection object from them later.
    ''' </summary>
    Private m_connstr As String
    Private m_dbtype As Enumerations.TLDBTYPE
    Private m_tlconn As TLDbConnection

    Public Sub New(ByVal _connstr As String, ByVal _dbtype As Enumerations.TLDBTYPE)
        m_connstr = _connstr
        m_dbtype = _dbtype
    End Sub

    ''' <summary>
    ''' The connection is created on first access and then reused, so one instance holds one
    ''' connection. Every method below opens it with Connect and closes it with Disconnect in a
    ''' Finally block.
    ''' </summary>
    Public ReadOnly Property tlconn() As TLDbConnection
        Get
            If (m_tlconn Is Nothing) Then
                m_tlconn = New TLDbConnection(m_connstr, m_dbtype)
            End If

            Return m_tlconn
        End Get
    End Property

    ''' <summary>
    ''' This function creates all the missing and common table structures in the database.
    ''' </summary>
    Public Sub InitDatabase()
        Dim TLDBVersions As New TLDatabaseVersions
        ' The stored type enumeration is converted to the form TableDefs.Process takes before the
        ' table definitions are applied.
        TLDBVersions.TableDefs.Process(m_connstr, TLDbConnection.ConvertDatabaseType(m_dbtype))
    End Sub

    ''' <summary>
    ''' This function create a new database file (and content) based (copied) on the source file. 
    ''' This operation is based on the existing stored procedures in the Signup database. It may not work well on other databases.
    ''' The database key is used in this function. It takes the format of a substring from a Windows GUID and can be used as a part of the file name. 
    ''' It is recommended to save this substring in the MEMBERS table for future use.
    ''' </summary>
    ''' <param name="sourceFilename">The Firebird database template to use in the operation.</param>
    ''' <param name="destinationFilenameTemplate">The destination filename template (can have wildcards)</param>
    ''' <param name="connectionStringTemplate">The connection string template (can have wildcards)</param>
    ''' <param name="databaseKey">This key is used to replace the wildcards in the template strings.</param>
    ''' <param name="useBackupRestore">True if a simple file copy is not required and DB restore operations should be performed on the file</param>
    ''' <returns>A string for the use as a connection string to the newly created database</returns>
    Public Function CreateDatabaseFromTemplate(ByVal sourceFilename As String, ByVal destinationFilenameTemplate As String, ByVal connectionStringTemplate As String, ByVal databaseKey As String, ByVal useBackupRestore As Boolean) As String
        ' Whitespace-only values count as missing here. A Nothing argument fails earlier, on Trim,
        ' with a NullReferenceException instead of ArgumentNullException.
        If sourceFilename.Trim = String.Empty Then
            Throw New ArgumentNullException("sourceFilename")
        End If

        If destinationFilenameTemplate.Trim = String.Empty Then
            Throw New ArgumentNullException("destinationFilenameTemplate")
        End If

        ' Placeholder {0} takes the key, so template "D:\data\cust_{0}.fdb" with key "a1b2" gives
        ' "D:\data\cust_a1b2.fdb". Braces that are not valid placeholders make String.Format throw
        ' FormatException.
        Dim DestinationPath As String = String.Format(destinationFilenameTemplate, databaseKey)

        ' Here {0} receives the finished path, not the key. This template is not checked above, so
        ' a Nothing template throws ArgumentNullException at this line.
        Dim destinationConnectionStr As String = String.Format(connectionStringTemplate, DestinationPath)
        ' Both strings are built before connecting, so a bad template fails without opening the
        ' database.
        tlconn.Connect()

        Try

            Dim adpt As OleDb.OleDbDataAdapter
            ' A plain file copy is the default. useBackupRestore switches to the copydb call,
            ' which takes the same two paths.
            If Not useBackupRestore Then
                ' Single quotes are doubled so a path such as C:\it's\a.fdb stays one SQL string
                ' literal. rdb$database is Firebird's one-row system table, so the select yields
                ' exactly one value.
                adpt = New OleDb.OleDbDataAdapter("select copyfile('" & Replace(sourceFilename, "'", "''") & "','" & Replace(DestinationPath, "'", "''") & "') from rdb$database", tlconn.Connection)
            Else
                adpt = New OleDb.OleDbDataAdapter("select copydb('" & Replace(sourceFilename, "'", "''") & "','" & Replace(DestinationPath, "'", "''") & "') from rdb$database", tlconn.Connection)
            End If
            ' ADO.NET will not run a command on a connection with a pending transaction unless the
            ' command is enlisted in it. The transaction is therefore attached before executing.
            Dim tx As OleDb.OleDbTransaction = tlconn.GetTransaction.Transaction
            adpt.SelectCommand.Transaction = tx
            ' A database null result makes CStr throw InvalidCastException.
            Dim stout As String = CStr(adpt.SelectCommand.ExecuteScalar())

            ' The test is case-sensitive, so the result must begin with lowercase "ok". Any other
            ' text returned by the copy call becomes the exception message.
            If Not stout.StartsWith("ok") Then
                Throw New Exception(stout)
            End If

        Finally
            ' This runs on success and on failure alike, including the exception raised for a
            ' result other than "ok".
            tlconn.Disconnect()
        End Try

        ' Reached only when the copy call reported "ok".
        Return destinationConnectionStr
    End Function

    ''' <summary>
    ''' This variant takes finished paths instead of templates, and its arguments are not validated.
    ''' With useBackupRestore it calls copydbex, which also receives the database user and password;
    ''' the plain copy does not pass them.
    ''' </summary>
    Public Sub CreateDatabaseFromTemplate2013(ByVal sourceFile As String, ByVal destinationFile As String, ByVal DbUser As String, ByVal DbPassword As String, ByVal useBackupRestore As Boolean)
        tlconn.Connect()

        Try
            Dim adpt As OleDb.OleDbDataAdapter
            If Not useBackupRestore Then
                adpt = New OleDb.OleDbDataAdapter("select copyfile('" & Replace(sourceFile, "'", "''") & "','" & Replace(destinationFile, "'", "''") & "') from rdb$database", tlconn.Connection)
            Else
                adpt = New OleDb.OleDbDataAdapter("select copydbex('" & Replace(sourceFile, "'", "''") & "','" & Replace(destinationFile, "'", "''") & "','" & Replace(DbUser, "'", "''") & "','" & Replace(DbPassword, "'", "''") & "') from rdb$database", tlconn.Connection) 'copydbex
            End If
            Dim tx As OleDb.OleDbTransaction = tlconn.GetTransaction.Transaction
            adpt.SelectCommand.Transaction = tx
            ' ToString turns a database null into an empty string. That fails the "ok" test below
            ' and throws an exception with an empty message.
            Dim stout As String = adpt.SelectCommand.ExecuteScalar().ToString

            If Not stout.StartsWith("ok") Then
                Throw New Exception(stout)
            End If

        Finally
            tlconn.Disconnect()
        End Try
    End Sub

    ''' <summary>
    ''' These are the account type codes. GetMemberAccountType returns the stored value as it is, so
    ''' the result is not limited to these three.
    ''' </summary>
    Public Const MEMBER_TYPE_MULTI_USER As Integer = 0
    Public Const MEMBER_TYPE_DEVELOPER As Integer = 1
    Public Const MEMBER_TYPE_SINGLE_USER As Integer = 2
    ''' <summary>
    ''' Trial length used when a member has a start date but no trial_days value.
    ''' </summary>
    Public Const TRIAL_PERIOD_DAYS As Integer = 21

    Public Const SINGLE_USER_MODE_NORMAL As Integer = 0
    Public Const SINGLE_USER_MODE_SHAREDSPACE As Integer = 1
    Public Const SINGLE_USER_MODE_INTERNALBUSINESS As Integer = 2


    ''' <summary>
    ''' This function checks if the member trial period had run out.
    ''' </summary>
    ''' <param name="Member_ID">The member ID for which to check</param>
    ''' <returns>True if the trial expired</returns>
    Public Function IsMemberTrialExpired(ByVal Member_ID As Long) As Boolean
        tlconn.Connect()
        Try
            Dim mbl As New TLSUMembersBL(tlconn.GetTransaction.Transaction, tlconn.DatabaseServerType)
            ' Indexing with (0) throws when no member has this ID. An unknown ID therefore raises
            ' an exception instead of returning True or False.
            Dim mr As TLSUMembers.MembersRow = mbl.GetByMemberID(Member_ID)(0)

            Return IsMemberTrialExpired(mr)
        Finally

            tlconn.Disconnect()
        End Try
    End Function

    ''' <summary>
    ''' Returns the account type for the member
    ''' </summary>
    Public Function GetMemberAccountType(ByVal Member_ID As Long) As Integer
        tlconn.Connect()
        Try
            Dim mbl As New TLSUMembersBL(tlconn.GetTransaction.Transaction, tlconn.DatabaseServerType)
            Dim mr As TLSUMembers.MembersRow = mbl.GetByMemberID(Member_ID)(0)
            Return mr.Account_Type
        Finally

            tlconn.Disconnect()
        End Try
    End Function

    ''' <summary>
    ''' Uses the same lookup as above, so an unknown member ID throws on (0). The stored connection
    ''' string is returned as is.
    ''' </summary>
    Public Function GetMemberConnectionString(ByVal Member_ID As Long) As String
        tlconn.Connect()
        Try
            Dim mbl As New TLSUMembersBL(tlconn.GetTransaction.Transaction, tlconn.DatabaseServerType)
            Dim mr As TLSUMembers.MembersRow = mbl.GetByMemberID(Member_ID)(0)
            Return mr.CONNECTION_STRING
        Finally

            tlconn.Disconnect()
        End Try
    End Function


    ''' <summary>
    ''' This function checks if the member trial period had run out.
    ''' </summary>
    ''' <param name="mr">The member row for which to check</param>
    ''' <returns>True if the trial expired</returns>
    Private Function IsMemberTrialExpired(ByVal mr As TLSUMembers.MembersRow) As Boolean
        ' Rules, in order. No start date means the trial never expires. No trial_days means
        ' TRIAL_PERIOD_DAYS applies. A trial_days value of -1 means unlimited.
        If mr.Istrial_startdateNull Then
            Return False
        End If
        If mr.Istrial_daysNull Then
            ' Days counts whole elapsed days in local time, and the test is strictly greater. A
            ' start 21 days and 23 hours ago gives 21, not expired; 22 full days gives 22 > 21,
            ' expired.
            Dim dys As Integer = DateTime.Now.Subtract(mr.trial_startdate).Days
            Return dys > TRIAL_PERIOD_DAYS
        Else
            Dim ndays As Integer = mr.trial_days
            ' Only -1 means unlimited. A value of 0 expires after one full day, and -2 or lower
            ' expires at once for any start date in the past.
            If (ndays = -1) Then
                Return False
            End If
            Dim dys As Integer = DateTime.Now.Subtract(mr.trial_startdate).Days
            Return dys > ndays
        End If

    End Function

    ''' <summary>
    ''' Returns a list of active members 
    ''' </summary>
    ''' <returns>The list of member rows</returns>
    Public Function GetActiveMembers() As LinkedList(Of TLSUMembers.MembersRow)

        ' Result order follows GetAll. The rows stay attached to their DataTable after the
        ' connection is closed.
        Dim lst As New LinkedList(Of TLSUMembers.MembersRow)
        tlconn.Connect()
        Try
            Dim mbl As New TLSUMembersBL(tlconn.GetTransaction.Transaction, tlconn.DatabaseServerType)
            Dim mt As TLSUMembers.MembersDataTable = mbl.GetAll()
            For Each mr As TLSUMembers.MembersRow In mt.Rows
                ' Expired trials are excluded even when ISACTIVE is true.
                If IsMemberTrialExpired(mr) Then
                    Continue For
                End If

                If Not mr.ISACTIVE Then
                    Continue For
                End If

                lst.AddLast(mr)
            Next
            Return lst
        Finally
            tlconn.Disconnect()
        End Try
    End Function


    ''' <summary>
    ''' Returns a list of all members 
    ''' </summary>
    ''' <returns>The list of member rows</returns>
    Public Function GetAllMembers() As LinkedList(Of TLSUMembers.MembersRow)

        ' Returns every member, regardless of trial state or ISACTIVE.
        Dim lst As New LinkedList(Of TLSUMembers.MembersRow)
        tlconn.Connect()
        Try
            Dim mbl As New TLSUMembersBL(tlconn.GetTransaction.Transaction, tlconn.DatabaseServerType)
            Dim mt As TLSUMembers.MembersDataTable = mbl.GetAll()
            For Each mr As TLSUMembers.MembersRow In mt.Rows
                lst.AddLast(mr)
            Next
            Return lst
        Finally
            tlconn.Disconnect()
        End Try
    End Function

    ''' <summary>
    ''' Removes XML content from the plugin content table
    ''' </summary>
    ''' <param name="PluginName">The plugin name in the form of a Windows GUID string</param>
    ''' <param name="PluginVersion">The plugin version</param>
    ''' <param name="CompanyName">Reserved for future use</param>
    Public Sub CleanPluginContent(ByVal PluginName As String, ByVal PluginVersion As Int32, ByVal CompanyName As String)
        tlconn.Connect()
        Try
            Dim pvbl As New TLSObjectVersionsBL(tlconn.GetTransaction.Transaction, tlconn.DatabaseServerType)
            ' Clearing is done by saving Nothing as both the content and the temporary GUID. The
            ' call acts on the plugin name and company only, whatever PluginVersion holds.
            pvbl.SaveContentXML(PluginName, Nothing, Nothing, CompanyName)
        Finally
            tlconn.Disconnect()
        End Try
    End Sub

    ''' <summary>
    ''' Uploads XML content to the plugin content table
    ''' </summary>
    ''' <param name="PluginName">The plugin name in the form of a Windows GUID string</param>
    ''' <param name="PluginContent">The XML data in a byte array</param>
    ''' <param name="Temp_GUID">Reserved for future use</param>
    ''' <param name="CompanyName">Reserved for future use</param>
    Public Sub UploadPluginContent(ByVal PluginName As String, ByVal PluginContent As Byte(), ByVal Temp_GUID As String, ByVal CompanyName As String)
        tlconn.Connect()
        Try
            Dim pvbl As New TLSObjectVersionsBL(tlconn.GetTransaction.Transaction, tlconn.DatabaseServerType)
            ' Each upload method connects and disconnects on its own, so content, XML and DBXML
            ' are saved by separate calls.
            pvbl.SaveContentXML(PluginName, PluginContent, Temp_GUID, CompanyName)
        Finally
            tlconn.Disconnect()
        End Try
    End Sub


    ''' <summary>
    ''' Uploads XML data to the plugin content table (partial)
    ''' </summary>
    ''' <param name="PluginName">The plugin name in the form of a Windows GUID string</param>
    ''' <param name="PluginXML">The XML data in a byte array</param>
    ''' <param name="CompanyName">Reserved for future use</param>
    Public Sub UploadPluginXML(ByVal PluginName As String, ByVal PluginXML As Byte(), ByVal CompanyName As String)
        tlconn.Connect()
        Try
            Dim pvbl As New TLSObjectVersionsBL(tlconn.GetTransaction.Transaction, tlconn.DatabaseServerType)
            pvbl.SaveXML(PluginName, PluginXML, CompanyName)
        Finally
            tlconn.Disconnect()
        End Try
    End Sub

    ''' <summary>
    ''' Uploads DBXML data to the plugin content table (partial)
    ''' </summary>
    ''' <param name="PluginName">The plugin name in the form of a Windows GUID string</param>
    ''' <param name="PluginDBXML">The DBXML data in a byte array</param>
    ''' <param name="CompanyName">Reserved for future use</param>
    Public Sub UploadPluginDBXML(ByVal PluginName As String, ByVal PluginDBXML As Byte(), ByVal CompanyName As String)
        tlconn.Connect()
        Try
            Dim pvbl As New TLSObjectVersionsBL(tlconn.GetTransaction.Transaction, tlconn.DatabaseServerType)
            pvbl.SaveDBXML(PluginName, PluginDBXML, CompanyName)
        Finally
            tlconn.Disconnect()
        End Try
    End Sub

    ''' <summary>
    ''' Marks the Store Item as published
    ''' </summary>
    ''' <param name="ObjectName">The plugin name in the form of Windows GUID</param>
    ''' <param name="CompanyName">Reserved for future use</param>
    ''' <param name="bPublish">Unpublish when false, publish if true</param>
    Public Sub PublishPlugin(ByVal ObjectName As String, ByVal CompanyName As String, ByVal bPublish As Boolean)
        tlconn.Connect()
        Try
            Dim pbl As New TLSObjectsBL(tlconn.GetTransaction.Transaction, tlconn.DatabaseServerType)
            ' bPublish is passed straight through: True publishes and False unpublishes.
            pbl.PublishSObject(ObjectName, CompanyName, bPublish)
        Finally
            tlconn.Disconnect()
        End Try
    End Sub


    ''' <summary>
    ''' Registers a new plugin version in the system. It is called before the upload of plugin content.
    ''' </summary>
    ''' <param name="PluginID">The plugin identifier</param>
    ''' <returns>The registered version</returns>
    Public Function RegisterPluginVersion(ByVal PluginID As Int64) As Integer
        tlconn.Connect()
        Try

            Dim pvbl As New TLSObjectVersionsBL(tlconn.GetTransaction.Transaction, tlconn.DatabaseServerType)
            Dim mt As TLSObjectVersions.SObjectVersionsDataTable = pvbl.GetMaxVersionByObjectID(PluginID)
            ' With no existing version row, 0 is returned and nothing is added. A result of 0
            ' therefore means no version was registered.
            If mt.Count = 0 Then
                Return 0
            End If
            Dim oldMax As Integer = mt(0).SObjectVersions_version
            ' The next number is the stored maximum plus one, so a maximum of 3 registers and
            ' returns 4. At Integer.MaxValue the addition throws OverflowException.
            Dim newMax As Integer = oldMax + 1
            pvbl.AddVersion(PluginID, newMax)
            Return newMax
        Finally
            tlconn.Disconnect()
        End Try
    End Function

    ''' <summary>
    ''' Registers a new plugin in the system. It is called before the plugin files are uploaded
    ''' </summary>
    ''' <param name="PluginHumanName">The human name for the plugin</param>
    ''' <param name="PluginDesc">The plugin description</param>
    ''' <param name="DBName">The company name (legacy)</param>
    ''' <param name="Member_ID">The ID of the registering member</param>
    ''' <param name="TestMode">Whether to register the plugin in test mode</param>
    Public Function RegisterPlugin(ByVal PluginHumanName As String, ByVal PluginDesc As String, ByVal DBName As String, ByVal Member_ID As Int64, Optional ByVal TestMode As Boolean = False) As String
        tlconn.Connect()
        Try

            Dim pbl As New TLSObjectsBL(tlconn.GetTransaction.Transaction, tlconn.DatabaseServerType)
            ' The return value is whatever RegisterObject produces for the new entry.
            Return pbl.RegisterObject(PluginHumanName, PluginDesc, DBName, Member_ID, TestMode)
        Finally
            tlconn.Disconnect()
        End Try
    End Function

    ''' <summary>
    ''' Checks whether the plugin is published and can be installed
    ''' </summary>
    ''' <param name="PluginName">The plugin name in the form of a Windows GUID string</param>
    ''' <returns>True if plugin is published</returns>
    Public Function IsPluginRegistered(ByVal PluginName As String) As Boolean
        tlconn.Connect()
        Try
            Dim pbl As New TLSObjectsBL(tlconn.GetTransaction.Transaction, tlconn.DatabaseServerType)
            Dim drs As TLSObjects.SObjectsDataTable = pbl.GetByName(PluginName)
            If drs.Count = 0 Then
                Return False
            End If
            ' Only a stored value of exactly 1 counts as published, and the first matching row
            ' decides. Unknown names return False.
            Return drs(0).SObject_store_published = 1
        Finally
            tlconn.Disconnect()
        End Try
    End Function

    ''' <summary>
    ''' Returns the maximum plugin version for a given plugin and DB name
    ''' </summary>
    ''' <param name="PluginName">The plugin name in the form of a Windows GUID string</param>
    ''' <param name="DBName">The company name</param>
    Public Function GetMaxPluginVersion(ByVal PluginName As String, ByVal DBName As String) As Int32
        tlconn.Connect()
        Try

            Dim pvbl As New TLSObjectVersionsBL(tlconn.GetTransaction.Transaction, tlconn.DatabaseServerType)
            Dim drs As TLSObjectVersions.SObjectVersionsDataTable = pvbl.GetMaxByName(PluginName, DBName)
            If drs.Count = 0 Then
                ' Returns 0 when the name and company have no version row.
                Return 0
            End If
            Return drs(0).SObjectVersions_version
        Finally
            tlconn.Disconnect()
        End Try
    End Function

    ''' <summary>
    ''' Removes a plugin from the system. The product key must be for a developer.
    ''' </summary>
    ''' <param name="PluginName">The plugin name in the form of a Windows GUID string</param>
    ''' <param name="PluginVersion">The plugin version to remove</param>
    ''' <param name="CompanyName">The company name. Reserved for future use.</param>
    Public Sub UnRegisterPlugin(ByVal PluginName As String, ByVal PluginVersion As Int32, ByVal CompanyName As String)
        tlconn.Connect()
        Try
            Dim pbl As New TLSObjectsBL(tlconn.GetTransaction.Transaction, tlconn.DatabaseServerType)
            ' Removal is by name and company only, whatever PluginVersion holds.
            pbl.UnRegisterObject(PluginName, CompanyName)
        Finally
            tlconn.Disconnect()
        End Try
    End Sub

    ''' <summary>
    ''' Removes the last version from the plugin version table. The product key used must be for a developer
    ''' The metadata table is not modified.
    ''' </summary>
    ''' <param name="PluginName">The plugin name in the form of a Windows GUID string</param>
    ''' <param name="PluginVersion">The plugin version</param>
    ''' <param name="CompanyName">The company name (reserved for future use)</param>
    Public Sub UnRegisterPluginVersion(ByVal PluginName As String, ByVal PluginVersion As Int32, ByVal CompanyName As String)
        tlconn.Connect()
        Try
            Dim pvbl As New TLSObjectVersionsBL(tlconn.GetTransaction.Transaction, tlconn.DatabaseServerType)
            ' The latest version is deactivated, whatever number PluginVersion holds.
            pvbl.DeactivateLastVersion(PluginName, CompanyName)
        Finally
            tlconn.Disconnect()
        End Try
    End Sub

    ''' <summary>
    ''' Returns the plugin definition as a byte array
    ''' </summary>
    ''' <param name="PluginName">The plugin name in the form of a Windows GUID string</param>
    ''' <param name="PluginVersion">The plugin version</param>
    ''' <param name="CompanyName">The company name (optional for legacy support)</param>
    ''' <returns>The plugin definition as a byte array</returns>
    Public Function GetPluginXML(ByVal PluginName As String, ByVal PluginVersion As Int32, ByVal CompanyName As String) As Byte()
        tlconn.Connect()
        Try
            Dim pvbl As New TLSObjectVersionsBL(tlconn.GetTransaction.Transaction, tlconn.DatabaseServerType)
            ' The company-specific row is preferred. Name and version alone are the fallback when
            ' that lookup returns Nothing or no rows.
            Dim pv As TLSObjectVersions.SObjectVersionsDataTable = pvbl.GetByNameAndVersionAndCompany(PluginName, PluginVersion, CompanyName)
            If (pv Is Nothing OrElse pv.Count = 0) Then
                pv = pvbl.GetByNameAndVersion(PluginName, PluginVersion)
                If pv.Count = 0 Then
                    Return Nothing
                End If
            End If
            ' Only the first row is read. A null XML column returns Nothing, the same result as a
            ' missing plugin.
            For Each prw As TLSObjectVersions.SObjectVersionsRow In pv
                If prw.IsSObjectVersions_xmlNull Then
                    Return Nothing
                End If
                Return prw.SObjectVersions_xml
            Next

            Return Nothing
        Finally
            tlconn.Disconnect()
        End Try
    End Function

    ''' <summary>
    ''' Returns a plugin name given the plugins unique identifier
    ''' </summary>
    ''' <param name="PluginID">The plugin identifier used in the database tables</param>
    ''' <returns>The plugin name in the form of a Windows GUID string</returns>
    Public Function GetPluginNameByID(ByVal PluginID As Int64) As String
        tlconn.Connect()
        Try
            Dim pbl As New TLSObjectsBL(tlconn.GetTransaction.Transaction, tlconn.DatabaseServerType)
            Dim pv As TLSObjects.SObjectsDataTable = pbl.GetByID(PluginID)
            If pv.Count = 0 Then
                Return Nothing
            End If
            ' Returns the name from the first matching row, or Nothing when the ID is unknown.
            For Each prw As TLSObjects.SObjectsRow In pv
                Return prw.SObject_Name
            Next

            Return Nothing
        Finally
            tlconn.Disconnect()
        End Try
    End Function

    ''' <summary>
    ''' Returns the plugin definition as a byte array given the plugins unique identifier
    ''' </summary>
    ''' <param name="PluginID">The plugin identifier used in the database tables</param>
    ''' <returns>The plugin definition as a byte array</returns>
    Public Function GetPluginXMLByID(ByVal PluginID As Int64) As Byte()
        tlconn.Connect()
        Try
            Dim pvbl As New TLSObjectVersionsBL(tlconn.GetTransaction.Transaction, tlconn.DatabaseServerType)
            Dim pv As TLSObjectVersions.SObjectVersionsDataTable = pvbl.GetByObjectID(PluginID)
            If (pv Is Nothing OrElse pv.Count = 0) Then
                pv = pvbl.GetByObjectID(PluginID)
                If pv.Count = 0 Then
                    Return Nothing
                End If
            End If
            ' Only the first row returned by GetByObjectID is read. The result is Nothing when
            ' there are no rows or its XML column is null.
            For Each prw As TLSObjectVersions.SObjectVersionsRow In pv
                If prw.IsSObjectVersions_xmlNull Then
                    Return Nothing
                End If
                Return prw.SObjectVersions_xml
            Next

            Return Nothing
        Finally
            tlconn.Disconnect()
        End Try
    End Function

    ''' <summary>
    ''' Returns the plugin DB definition as a byte array
    ''' </summary>
    ''' <param name="PluginName">The plugin name in the form of a Windows GUID string</param>
    ''' <param name="PluginVersion">The plugin version</param>
    ''' <param name="CompanyName">The company name (reserved for future use)</param>
    ''' <returns>The database definition as a byte array</returns>
    Public Function GetPluginDBXML(ByVal PluginName As String, ByVal PluginVersion As Int32, ByVal CompanyName As String) As Byte()
        tlconn.Connect()
        Try
            Dim pvbl As New TLSObjectVersionsBL(tlconn.GetTransaction.Transaction, tlconn.DatabaseServerType)
            Dim pv As TLSObjectVersions.SObjectVersionsDataTable = pvbl.GetByNameAndVersionAndCompany(PluginName, PluginVersion, CompanyName)
            If (pv Is Nothing OrElse pv.Count = 0) Then
                pv = pvbl.GetByNameAndVersion(PluginName, PluginVersion)
                If pv.Count = 0 Then
                    Return Nothing
                End If
            End If
            ' Applies the same first-row rule as GetPluginXML, to the DBXML column.
            For Each prw As TLSObjectVersions.SObjectVersionsRow In pv
                If prw.IsSObjectVersions_dbxmlNull Then
                    Return Nothing
                End If
                Return prw.SObjectVersions_dbxml
            Next

            Return Nothing
        Finally
            tlconn.Disconnect()
        End Try
    End Function

    ''' <summary>
    ''' Returns the database (company) name for the plugin
    ''' </summary>
    ''' <param name="PluginName">The plugin name in the form of a Windows GUID string</param>
    ''' <param name="PluginVersion">The plugin version</param>
    ''' <returns>The database (company) name</returns>
    Public Function GetStorePluginCompany(ByVal PluginName As String, ByVal PluginVersion As Int32) As String
        tlconn.Connect()
        Try
            Dim pbl As New TLSObjectsBL(tlconn.GetTransaction.Transaction, tlconn.DatabaseServerType)

            ' The company comes from the first row with this name, whatever PluginVersion holds.
            Dim drs As TLSObjects.SObjectsDataTable = pbl.GetByName(PluginName)
            If drs.Count = 0 Then
                Return Nothing
            End If
            Return drs(0).SObject_database
        Finally
            tlconn.Disconnect()
        End Try
    End Function

    ''' <summary>
    ''' Returns the domain (origin) for the plugin
    ''' </summary>
    ''' <param name="PluginName">The plugin name in the form of a Windows GUID string</param>
    ''' <param name="PluginVersion">The plugin version</param>
    ''' <returns>The origin for the plugin</returns>
    Public Function GetStorePluginDomain(ByVal PluginName As String, ByVal PluginVersion As Int32) As String
        tlconn.Connect()
        Try
            Dim pbl As New TLSObjectsBL(tlconn.GetTransaction.Transaction, tlconn.DatabaseServerType)

            ' Follows the plugin to its owning member and then to that member's origin. The result
            ' is Nothing at any missing link: no plugin, no owner ID, no member row or no origin.
            Dim drs As TLSObjects.SObjectsDataTable = pbl.GetByName(PluginName)
            If drs.Count = 0 Then
                Return Nothing
            End If
            If drs.Item(0).IsSObject_member_IDNull() Then
                Return Nothing
            End If
            Dim member_ID As Long = drs.Item(0).SObject_member_ID
            Dim mbl As New TLSUMembersBL(tlconn.GetTransaction.Transaction, tlconn.DatabaseServerType)
            Dim mmbd As TLSUMembers.MembersDataTable = mbl.GetByMemberID(member_ID)
            If mmbd.Count = 0 Then
                Return Nothing
            End If
            If mmbd.Item(0).IsoriginNull() Then
                Return Nothing
            End If
            Return mmbd.Item(0).origin
        Finally
            tlconn.Disconnect()
        End Try
    End Function

    ''' <summary>
    ''' Checks on the plugin exists and returns the plugin ID
    ''' </summary>
    ''' <param name="PluginName">The plugin name in the form of a Windows GUID string</param>
    ''' <param name="PluginVersion">The plugin version</param>
    ''' <param name="DBName">The company name</param>
    ''' <returns>The plugin identifier</returns>
    Public Function PluginExists(ByVal PluginName As String, ByVal PluginVersion As Int32, ByVal DBName As String) As Int64
        tlconn.Connect()
        Try
            Dim pbl As New TLSObjectsBL(tlconn.GetTransaction.Transaction, tlconn.DatabaseServerType)
            ' Matches on human name and company, whatever PluginVersion holds. Returns the first
            ' ID found, or 0 when there is none.
            Dim drs As TLSObjects.SObjectsDataTable = pbl.GetByHumanNameAndCompany(PluginName, DBName)

            For Each dr As TLSObjects.SObjectsRow In drs
                Return dr.SObject_ID
            Next

            Return 0
        Finally
            tlconn.Disconnect()
        End Try
    End Function

    ''' <summary>
    ''' Checks if the plugin is an inner DLL for the main plugin and ...
    ''' </summary>
    ''' <param name="InnerPluginName">The plugin name in the form of a Windows GUID string</param>
    ''' <param name="PluginVersion">The plugin version</param>
    ''' <param name="DBName">The company name</param>
    ''' <returns>True if the plugin is an inner DLL for the main plugin</returns>
    Public Function PluginInnerExists(ByVal InnerPluginName As String, ByVal PluginVersion As Int32, ByVal DBName As String) As Boolean
        Dim bRet As Boolean = False
        tlconn.Connect()
        Try
            Dim pbl As New TLSObjectsBL(tlconn.GetTransaction.Transaction, tlconn.DatabaseServerType)
            Dim drs As TLSObjects.SObjectsDataTable = pbl.GetByNameAnCompany(InnerPluginName, DBName)

            ' True when at least one row matches name and company, whatever PluginVersion holds.
            For Each dr As TLSObjects.SObjectsRow In drs
                bRet = True
            Next

            Return bRet
        Finally
            tlconn.Disconnect()
        End Try
    End Function
End Class
