' Declares the contracts between a master page and the plugin pages it hosts. ITLMasterPage
' exposes page, workshop and user IDs and the TLFrameWorkBL instance. It opens plugin containers
' by plugin name, version and table: with an optional record ID defaulting to 0, in place for a
' given record, or as new. ITLPluginPage reports its plugin name and saves or deletes a row.
Namespace PluginKit
    Public Interface ITLMasterPage
        Function GetPageID() As String
        Function WorkshopID() As Long
        Function UserID() As Long
        Function Framework() As TLFrameWorkBL
        Sub OpenPluginContainer(ByVal PluginName As String, ByVal PluginVersion As Integer, ByVal TableName As String, _
                                Optional ByVal RecordID As Long = 0, _
                                Optional ByVal OpenAsVirtual As Boolean = False, _
                                Optional ByVal params As Collections.Specialized.NameValueCollection = Nothing)
        Sub OpenContainerInPlace(ByVal PluginName As String, ByVal PluginVersion As Integer, ByVal TableName As String, _
                                 ByVal RecordID As Long, _
                                 Optional ByVal OpenAsVirtual As Boolean = False, _
                                 Optional ByVal params As Collections.Specialized.NameValueCollection = Nothing)
        Sub NewPluginContainer(ByVal PluginName As String, ByVal PluginVersion As Integer, ByVal TableName As String, _
                               Optional ByVal OpenAsVirtual As Boolean = False, _
                               Optional ByVal params As Collections.Specialized.NameValueCollection = Nothing)


    End Interface
    Public Interface ITLPluginPage
        Function GetPluginName() As String
        ''' <summary>
        ''' Both this parameter and RecordID in DeleteRow are ByRef, so implementations can write
        ''' new values back to the caller.
        ''' </summary>
        Function SaveRow(ByRef Attachment_Data As String) As Long

        Function DeleteRow(ByRef RecordID As Long) As Boolean
    End Interface

End Namespace
