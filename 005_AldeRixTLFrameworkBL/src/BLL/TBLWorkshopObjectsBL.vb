' Wraps the workshop-object table adapter with operations that load rows, change them in memory
' and write them back in one Update call. The rows link an object to a workshop and a plugin group
' and carry a display order. Deletions load every matching row by object or by workshop, mark each
' row deleted, then save the table. Copying reads both workshops first, so objects already in the
' target are skipped. It also remaps each group through the caller's table.
Imports System.Data.SqlClient
Imports AldeRix.TLDBUtils.Enumerations

Namespace BLL

Public Class TBLWorkshopObjectsBL
    Inherits DAL.TLWorkshopObjectsTableAdapters.tblWorkshopObjectsTableAdapter
    ''' <summary>
    ''' The transaction and database type passed here are used by every query and Update this
    ''' adapter runs. This lets it join work that other business classes do in the same transaction.
    ''' </summary>
    Sub New(ByVal tran As System.Data.OleDb.OleDbTransaction, ByVal dbtype As TLDBTYPE)
        MyBase.new()
        MyBase.m_dbtype = dbtype
        MyBase.SQLTransaction = tran
    End Sub

    Public Sub DeleteObjectFromWorkshops(ByVal ObjectID As Long)
        Dim dtWo As New DAL.TLWorkshopObjects.tblWorkshopObjectsDataTable
        dtWo = GetByObjectID(ObjectID)
        ' Rows are only marked for deletion here; nothing reaches the database until the Update
        ' below.
        For Each row As DAL.TLWorkshopObjects.tblWorkshopObjectsRow In dtWo
            row.Delete()
        Next
        Update(dtWo)
    End Sub

    Public Sub UpdateOrder(ByVal Workshop_Id As Long, ByVal Plugin_Id As Long, ByVal Group_Id As Long, ByVal NewOrder As Integer)
        Dim dt As DAL.TLWorkshopObjects.tblWorkshopObjectsDataTable = GetByGroupPlugin(Workshop_Id, Plugin_Id, Group_Id)
        If dt.Count = 0 Then
            Return
        End If
        ' Only the first returned row is reordered, and a missing combination does nothing.
        dt(0).Object_Order = NewOrder
        Update(dt)
    End Sub

    Public Sub DeleteWorkshop(ByVal Workshop_Id As Long)
        Dim dtWo As New DAL.TLWorkshopObjects.tblWorkshopObjectsDataTable
        dtWo = GetByWorkshopID(Workshop_Id)
        For Each row As DAL.TLWorkshopObjects.tblWorkshopObjectsRow In dtWo
            row.Delete()
        Next
        Update(dtWo)
    End Sub

    Public Sub CopyWO(ByVal oldWorkshopId As Long, ByVal newWorkshopID As Long, ByVal htGroups As Hashtable)
        Dim dtOld As DAL.TLWorkshopObjects.tblWorkshopObjectsDataTable = GetByWorkshopID(oldWorkshopId)
        Dim dtNew As DAL.TLWorkshopObjects.tblWorkshopObjectsDataTable = GetByWorkshopID(newWorkshopID)
        For Each rowOld As DAL.TLWorkshopObjects.tblWorkshopObjectsRow In dtOld.Rows
            ' An object already linked to the new workshop is skipped, so running the copy twice
            ' adds no duplicate rows.
            Dim dtGroupWithP As DAL.TLWorkshopObjects.tblWorkshopObjectsDataTable = GetByWorkshopObject(newWorkshopID, rowOld.Object_ID)
            If dtGroupWithP.Count = 0 Then
                Dim rowNew As DAL.TLWorkshopObjects.tblWorkshopObjectsRow = dtNew.NewRow()
                rowNew.Object_Order = rowOld.Object_Order
                ' The old group ID must be a key in htGroups; a missing key yields Nothing for the
                ' new group.
                rowNew.Object_PluginGroup = htGroups(rowOld.Object_PluginGroup)
                rowNew.Workshop_ID = newWorkshopID
                rowNew.Object_ID = rowOld.Object_ID
                rowNew.IsWorkshopTemplate = False
                If rowOld.IsItem_SensitiveNull() Then
                    rowNew.SetItem_SensitiveNull()
                Else
                    rowNew.Item_Sensitive = rowOld.Item_Sensitive
                End If
                dtNew.Rows.Add(rowNew)
            End If
        Next
        Update(dtNew)

    End Sub
    ''' <summary>
    ''' Builds a single new row in a fresh table and inserts it with one Update call.
    ''' </summary>
    Public Sub CreateWO(ByVal Object_Order As Int32, ByVal Object_PluginGroup As Int64, ByVal Workshop_ID As Int64, ByVal Object_ID As Int64, ByVal Item_Sensitive As Int16, ByVal IsWorkshopTemplate As Boolean)
        Dim dtwo As New DAL.TLWorkshopObjects.tblWorkshopObjectsDataTable
        Dim newRow As DAL.TLWorkshopObjects.tblWorkshopObjectsRow = dtwo.NewtblWorkshopObjectsRow
        newRow.Object_Order = Object_Order
        newRow.Object_PluginGroup = Object_PluginGroup
        newRow.Workshop_ID = Workshop_ID
        newRow.Object_ID = Object_ID
        newRow.Item_Sensitive = Item_Sensitive
        newRow.IsWorkshopTemplate = IsWorkshopTemplate


        dtwo.AddtblWorkshopObjectsRow(newRow)

        Update(dtwo)
    End Sub

End Class

End Namespace
