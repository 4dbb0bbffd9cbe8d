Imports AldeRix.TLDBUtils
Imports AldeRix.TLFrameworkBL.BLL

''' <summary>
''' The folders of one plugin in one workshop, owned by the user who creates them. Each call
''' connects and disconnects the given connection, so it runs in the caller's transaction when
''' the caller holds the connection open, and is committed on its own otherwise.
''' </summary>
Public Class TLFolderManager
    Private m_pluginName As String
    Private m_workshopID As Long
    Private m_userID As Long
    Private m_conn As TLDbConnection

    Public Sub New(ByVal PluginName As String, ByVal WorkshopID As Long, ByVal UserID As Long, ByVal conn As TLDbConnection)
        m_pluginName = PluginName
        m_workshopID = WorkshopID
        m_userID = UserID
        m_conn = conn
    End Sub

    ''' <summary>
    ''' Returns the new folder's ID. A parent of 0 makes a top-level folder of the plugin.
    ''' </summary>
    Public Function CreateFolder(ByVal FolderName As String, ByVal ParentFolderID As Long) As Long
        m_conn.Connect()
        Try
            Dim objects As New TBLObjectsBL(m_conn.GetTransaction().Transaction, m_conn.DatabaseServerType)
            Dim pluginID As Long = objects.GetObjectID(m_pluginName, False)
            Dim folders As New TBLFoldersBL(m_conn.GetTransaction().Transaction, m_conn.DatabaseServerType)
            Return folders.CreateFolder(pluginID, m_userID, FolderName, m_workshopID, ParentFolderID)
        Finally
            m_conn.Disconnect()
        End Try
    End Function

    Public Sub EditFolder(ByVal FolderID As Long, ByVal FolderName As String, ByVal ParentFolderID As Long)
        m_conn.Connect()
        Try
            Dim folders As New TBLFoldersBL(m_conn.GetTransaction().Transaction, m_conn.DatabaseServerType)
            folders.EditFolder(FolderID, FolderName, ParentFolderID)
        Finally
            m_conn.Disconnect()
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the folder with its subfolders.
    ''' </summary>
    Public Sub DeleteFolder(ByVal FolderID As Long)
        m_conn.Connect()
        Try
            Dim folders As New TBLFoldersBL(m_conn.GetTransaction().Transaction, m_conn.DatabaseServerType)
            folders.DeleteFolder(FolderID)
        Finally
            m_conn.Disconnect()
        End Try
    End Sub
End Class
