' Extends the generated group permission adapter with a bulk delete that runs inside the caller's
' transaction.
Imports System.Data.OleDb
Imports AldeRix.TLFrameworkBL.DAL
Imports AldeRix.TLDBUtils
Imports AldeRix.TLFrameworkBL.DATA

Namespace BLL
Partial Public Class TBLGroupPermissionBL
    Inherits TLGroupPermissionTableAdapters.tblGroupPermissionTableAdapter

#Region "Constructors"

    Public Sub New(ByVal tran As OleDbTransaction, ByVal dbtype As TLDBUtils.Enumerations.TLDBTYPE)
        MyBase.New()
        m_dbtype = dbtype
        SQLTransaction = tran
    End Sub

#End Region

#Region "Methods"

    ''' <summary>
    ''' Loads the group's rows, marks each one Deleted, and sends all the deletes with a single
    ''' Update. Loaded rows are only marked inside the loop, not taken out of the collection, so the
    ''' iteration is not disturbed.
    ''' </summary>
    Public Sub DeleteAllPermissionsFromGroup(ByVal Group_ID As Long)
        Dim dt = Me.GetByGroupID(Group_ID)
        For Each row As TLGroupPermission.tblGroupPermissionRow In dt.Rows
            row.Delete()
        Next
        Me.Update(dt)
    End Sub

#End Region

End Class


End Namespace
