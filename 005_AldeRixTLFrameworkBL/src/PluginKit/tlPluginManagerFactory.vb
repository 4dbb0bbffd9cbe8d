' Builds TLPluginManager instances for one database. The constructor stores the main and signup
' connection settings and creates a TLPluginObjectList. It then runs Init at once, so plugin
' definitions, schema and seed data are loaded before any instance is requested. CreateInstance
' looks up a loaded definition by name and version and pairs it with a new TLFrameWorkBL bound to
' the given workshop and user. The shared Key and GenerateKey helpers turn the session's database
' server entry into a key prefixed with the class name.
Imports System.Web
Imports System.Xml.Serialization
Imports Microsoft.VisualBasic
Imports AldeRix.TLDBUtils
Imports AldeRix.TLDBUtils.Enumerations
Imports AldeRix.TLUpgradeManager
Imports System.Web.Hosting
Imports System.Web.Compilation
Imports AldeRix.TLFrameworkBL.BLL
Imports AldeRix.TLFrameworkBL.DAL
Imports AldeRix.TLFrameworkBL.DAL.TLGroupPermission
Imports AldeRix.TLSignupFrameworkBL

Namespace PluginKit
Public Class TLPluginManagerFactory
    Public Const DATABASE_SERVER_KEY As String = "DatabaseServerKey"
    Private Const BASE_KEY As String = "TLPluginManagerFactory"
    Public Shared Function GenerateKey(ByVal keyString As String) As String
        Return String.Format("{0}_{1}", BASE_KEY, keyString)
    End Function
    ''' <summary>
    ''' Returns Nothing when the session is missing, when it has no entry, or when the entry's
    ''' string value is empty. Otherwise a session value of "srv1" yields
    ''' "TLPluginManagerFactory_srv1".
    ''' </summary>
    Public Shared Function Key(ByVal UserSession As System.Web.SessionState.HttpSessionState) As String
        If UserSession Is Nothing Then
            Return Nothing
        End If
        If UserSession(DATABASE_SERVER_KEY) Is Nothing Then
            Return Nothing
        End If
        Dim value As String = CStr(UserSession(DATABASE_SERVER_KEY))
        If String.IsNullOrEmpty(value) Then
            Return Nothing
        End If
        Return GenerateKey(value)
    End Function
    Private m_ConnectionString As String
    Private m_DBType As TLDBTYPE
    Private m_SignupConnectString As String
    Private m_signupdbtype As TLDBTYPE
    Private m_PluginList As TLPluginObjectList
    ''' <summary>
    ''' Lock held around each CreateInstance call on this factory, so instance creation is
    ''' serialized per factory.
    ''' </summary>
    Private m_CreateLock As New Object()
    Private m_ServerPath As String
    Public Sub New(ByVal ServerPath As String, ByVal ConnectionString As String, ByVal DBType As TLDBTYPE, ByVal SignupConnectString As String, ByVal signupdbtype As TLDBTYPE, ByVal Company_Name As String)
        m_ConnectionString = ConnectionString
        m_DBType = DBType
        m_ServerPath = ServerPath
        m_SignupConnectString = SignupConnectString
        m_signupdbtype = signupdbtype
        m_PluginList = New TLPluginObjectList(m_ConnectionString, m_DBType, m_SignupConnectString, m_signupdbtype, Company_Name)
        ' Because Init runs inside the constructor, creating a factory already connects to the
        ' database and loads plugins.
        InitApplication()

    End Sub

    ''' <summary>
    ''' Can be called again to reload, because TLPluginObjectList.Init clears its definition list
    ''' before loading.
    ''' </summary>
    Public Sub InitApplication()
        m_PluginList.Init(m_ServerPath)

    End Sub

    Public ReadOnly Property LoadedPluginList() As List(Of TLPluginDef)
        Get
            Return m_PluginList.PluginDefList
        End Get
    End Property

    Public Function GetPluginDef(ByVal PluginName As String, ByVal PluginVersion As Integer) As TLPluginDef
        Return m_PluginList.GetPluginDef(PluginName, PluginVersion)
    End Function

    ''' <summary>
    ''' Adds a definition directly, without looking it up in the database. A Nothing argument is
    ''' ignored.
    ''' </summary>
    Public Sub InitTestPluginObject(ByVal obj As TLPluginDef)
        If obj Is Nothing Then
            Return
        End If
        m_PluginList.addObjectDef(obj)
    End Sub

    Public Function CreateInstance(ByVal PluginName As String, ByVal PluginVersion As Integer, ByVal WorkshopId As Long, ByVal UserId As Long) As TLPluginManager
        SyncLock m_CreateLock
            Dim d As TLPluginDef
            ' When no definition matches, d is Nothing and the manager is still built with it.
            d = m_PluginList.GetPluginDef(PluginName, PluginVersion)
            Dim bl As New TLFrameWorkBL(m_ConnectionString, m_DBType, WorkshopId, UserId)
            Return New TLPluginManager(d, bl)

        End SyncLock
    End Function


End Class
End Namespace
