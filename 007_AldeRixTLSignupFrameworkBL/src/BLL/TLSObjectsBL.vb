Imports AldeRix.TLDBUtils.Enumerations

Namespace BLL
    ''' <summary>
    ''' Registers, publishes and removes the store objects (plugins) of the SObjects table.
    ''' </summary>
    Public Class TLSObjectsBL
        Inherits DAL.TLSObjectsTableAdapters.SObjectsTableAdapter

        Public Sub New(tran As OleDb.OleDbTransaction, dbtype As TLDBTYPE)
            m_dbtype = dbtype
            SQLTransaction = tran
        End Sub

        ''' <summary>
        ''' Adds an unpublished object under a new GUID name, with its first version (1), and
        ''' returns the name. Registration never publishes: the store flag starts at 0 in both
        ''' modes and only PublishSObject sets it. The schema keeps no test-mode flag, so TestMode
        ''' is stored nowhere.
        ''' </summary>
        Public Function RegisterObject(HumanName As String, Description As String, DBName As String, Member_ID As Long, TestMode As Boolean) As String
            Dim ds As New DAL.TLSObjects.SObjectsDataTable
            Dim dr As DAL.TLSObjects.SObjectsRow = ds.NewSObjectsRow

            dr.SObject_Name = Guid.NewGuid().ToString().ToUpper()
            dr.SObject_human_name = HumanName
            dr.SObject_Description = Description
            dr.SObject_Database = DBName
            dr.SObject_member_id = Member_ID
            dr.SObject_store_published = 0

            ds.AddSObjectsRow(dr)
            Me.Update(ds)

            ' Update has written the key the database gave the row.
            Dim vbl As New TLSObjectVersionsBL(SQLTransaction, m_dbtype)
            vbl.AddVersion(dr.SObject_ID, 1)

            Return dr.SObject_Name
        End Function

        ''' <summary>
        ''' Removes the objects with this name and company, their action log and versions first.
        ''' </summary>
        Public Sub UnRegisterObject(Name As String, CompanyName As String)
            Dim ds As DAL.TLSObjects.SObjectsDataTable = GetByNameAnCompany(Name, CompanyName)
            Dim vbl As New TLSObjectVersionsBL(SQLTransaction, m_dbtype)
            Dim abl As New TLSObjectActionsBL(SQLTransaction, m_dbtype)

            For Each dr As DAL.TLSObjects.SObjectsRow In ds
                ' The action log rows reference the object (FK_OA_O), so they go first.
                Dim actions As DAL.TLSObjectsAction.SObjectsActionDataTable = abl.GetByObjectID(dr.SObject_ID)
                For Each ar As DAL.TLSObjectsAction.SObjectsActionRow In actions
                    ar.Delete()
                Next
                abl.Update(actions)
                Dim versions As DAL.TLSObjectVersions.SObjectVersionsDataTable = vbl.GetByObjectID(dr.SObject_ID)
                For Each vr As DAL.TLSObjectVersions.SObjectVersionsRow In versions
                    vr.Delete()
                Next
                vbl.Update(versions)
                dr.Delete()
            Next
            Me.Update(ds)
        End Sub

        ''' <summary>
        ''' Sets the store flag of the objects with this name and company: 1 publishes, 0
        ''' unpublishes. IsPluginRegistered counts only 1 as published.
        ''' </summary>
        Public Sub PublishSObject(Name As String, CompanyName As String, bPublish As Boolean)
            Dim ds As DAL.TLSObjects.SObjectsDataTable = GetByNameAnCompany(Name, CompanyName)
            For Each dr As DAL.TLSObjects.SObjectsRow In ds
                dr.SObject_store_published = If(bPublish, 1S, 0S)
            Next
            Me.Update(ds)
        End Sub

    End Class

End Namespace
