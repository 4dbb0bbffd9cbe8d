' Deletes tblDBLookup rows in bulk by table ID, by WID, or by WID and UID together, inside the
' transaction given at construction. Each method fetches the matching rows, marks each one deleted
' and writes them all with one Update, so with no match that Update has nothing to send.
Imports System.Data.OleDb
Imports AldeRix.TLFrameworkBL.DAL
Imports AldeRix.TLFrameworkBL.DAL.TLDBLookupTableAdapters
Imports System.ComponentModel
Imports AldeRix.TLFrameworkBL.DAL.TLDBLookup
Imports AldeRix.TLDBUtils
Namespace BLL
''' <summary>
''' DataObject marks the class for design-time data source tools.
''' </summary>
<System.ComponentModel.DataObject()> _
Public Class TBLDBLookup
    Inherits tblDBLookupTableAdapter


    Public Sub New(ByVal tran As OleDbTransaction, ByVal dbtype As TLDBUtils.Enumerations.TLDBTYPE)
        MyBase.New()
        m_dbtype = dbtype
        MyBase.SQLTransaction = tran
    End Sub

    Public Function DeleteByTableID(ByVal tableID As Long) As Boolean
        Dim tbl As tblDBLookupDataTable
        Dim row As tblDBLookupRow
        row = Nothing
        tbl = Me.GetByTableID(tableID)
        For Each row In tbl
            row.Delete()
        Next
        Me.Update(tbl)
    End Function

    Public Function DeleteByWID(ByVal WID As Long) As Boolean
        Dim tbl As tblDBLookupDataTable
        Dim row As tblDBLookupRow
        row = Nothing
        tbl = Me.GetByWID(WID)
        For Each row In tbl
            row.Delete()
        Next
        Me.Update(tbl)
    End Function

    Public Function DeleteByWUID(ByVal WID As Long, ByVal UID As Long) As Boolean
        Dim tbl As tblDBLookupDataTable
        Dim row As tblDBLookupRow
        row = Nothing
        tbl = Me.GetByWUID(WID, UID)
        For Each row In tbl
            row.Delete()
        Next
        Me.Update(tbl)
    End Function


End Class
End Namespace
