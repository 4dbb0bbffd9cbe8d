Imports AldeRix.TLDBUtils.Enumerations

Namespace BLL
    ''' <summary>
    ''' The versions of the store objects (SObjectVersions): their numbers and the plugin XML,
    ''' DB XML and content uploaded to the latest one.
    ''' </summary>
    Public Class TLSObjectVersionsBL
        Inherits DAL.TLSObjectVersionsTableAdapters.SObjectVersionsTableAdapter

        Public Sub New(tran As OleDb.OleDbTransaction, dbtype As TLDBTYPE)
            m_dbtype = dbtype
            SQLTransaction = tran
        End Sub

        ''' <summary>
        ''' Adds the version row VersionNo for the object.
        ''' </summary>
        Public Sub AddVersion(SObjectID As Long, VersionNo As Integer)
            Dim ds As New DAL.TLSObjectVersions.SObjectVersionsDataTable
            Dim dr As DAL.TLSObjectVersions.SObjectVersionsRow = ds.NewSObjectVersionsRow

            dr.SObjectVersions_sobject_ID = SObjectID
            dr.SObjectVersions_version = VersionNo

            ds.AddSObjectVersionsRow(dr)
            Me.Update(ds)
        End Sub

        ''' <summary>
        ''' Removes the highest version of the object with this name and company. An object
        ''' with no versions is left as it is.
        ''' </summary>
        Public Sub DeactivateLastVersion(Name As String, CompanyName As String)
            Dim ds As DAL.TLSObjectVersions.SObjectVersionsDataTable = GetMaxByName(Name, CompanyName)
            If ds.Count > 0 Then
                ds(0).Delete()
                Me.Update(ds)
            End If
        End Sub

        ''' <summary>
        ''' Stores the content and its GUID in the latest version; Nothing clears them.
        ''' </summary>
        Public Sub SaveContentXML(Name As String, Content As Byte(), GUIDContent As String, CompanyName As String)
            Dim ds As DAL.TLSObjectVersions.SObjectVersionsDataTable = GetMaxByName(Name, CompanyName)
            If ds.Count > 0 Then
                If Content Is Nothing Then
                    ds(0).SetSObjectVersions_contentNull()
                Else
                    ds(0).SObjectVersions_content = Content
                End If
                If GUIDContent Is Nothing Then
                    ds(0).SetSObjectVersions_GUID_contentNull()
                Else
                    ds(0).SObjectVersions_GUID_content = GUIDContent
                End If
                Me.Update(ds)
            End If
        End Sub

        ''' <summary>
        ''' Stores the plugin XML in the latest version.
        ''' </summary>
        Public Sub SaveXML(Name As String, XML As Byte(), CompanyName As String)
            Dim ds As DAL.TLSObjectVersions.SObjectVersionsDataTable = GetMaxByName(Name, CompanyName)
            If ds.Count > 0 Then
                ds(0).SObjectVersions_xml = XML
                Me.Update(ds)
            End If
        End Sub

        ''' <summary>
        ''' Stores the plugin DB XML in the latest version.
        ''' </summary>
        Public Sub SaveDBXML(Name As String, DBXML As Byte(), CompanyName As String)
            Dim ds As DAL.TLSObjectVersions.SObjectVersionsDataTable = GetMaxByName(Name, CompanyName)
            If ds.Count > 0 Then
                ds(0).SObjectVersions_dbxml = DBXML
                Me.Update(ds)
            End If
        End Sub

    End Class

End Namespace
