''' <summary>
''' The containers whose rows a plugin is saving, by the container GUID the page gave them. One
''' list is kept in the web application's state ("TLActiveContainerList") and shared by every
''' request, so each call locks it.
''' </summary>
Public Class TLActiveContainerList

    ''' <summary>
    ''' What the last save of one container left: its status, the error of a failed save, the
    ''' text that describes the saved row, and the row's ID and table.
    ''' </summary>
    Public Class TLActiveContainer
        Public CStatus As TLCntStatus
        Public CError As Exception
        Public PluginData As String
        Public RecordID As Long
        Public TableName As String
    End Class

    Private ReadOnly m_list As New Dictionary(Of String, TLActiveContainer)

    ''' <summary>
    ''' Nothing when no save of this container was seen.
    ''' </summary>
    Public Function GetCntInfo(ByVal cntGuid As String) As TLActiveContainer
        SyncLock m_list
            Dim cnt As TLActiveContainer = Nothing
            m_list.TryGetValue(cntGuid, cnt)
            Return cnt
        End SyncLock
    End Function

    Private Function GetOrAdd(ByVal cntGuid As String) As TLActiveContainer
        Dim cnt As TLActiveContainer = Nothing
        If Not m_list.TryGetValue(cntGuid, cnt) Then
            cnt = New TLActiveContainer
            m_list.Add(cntGuid, cnt)
        End If
        Return cnt
    End Function

    ''' <summary>
    ''' The error is kept with cnsSaveError and cleared by any other status.
    ''' </summary>
    Public Sub SetCntStatus(ByVal cntGuid As String, ByVal status As TLCntStatus, ByVal err As Exception)
        SyncLock m_list
            Dim cnt As TLActiveContainer = GetOrAdd(cntGuid)
            cnt.CStatus = status
            cnt.CError = err
        End SyncLock
    End Sub

    Public Sub SetCntPluginData(ByVal cntGuid As String, ByVal pluginData As String)
        SyncLock m_list
            GetOrAdd(cntGuid).PluginData = pluginData
        End SyncLock
    End Sub

    Public Sub SetCntRecordID(ByVal cntGuid As String, ByVal recordID As Long, ByVal tableName As String)
        SyncLock m_list
            Dim cnt As TLActiveContainer = GetOrAdd(cntGuid)
            cnt.RecordID = recordID
            cnt.TableName = tableName
        End SyncLock
    End Sub
End Class
