' Reads and deletes priority rows. The deletes load rows by ID or workshop, mark them deleted, and
' save with the inherited Update inside the transaction given to the constructor.
Imports AldeRix.TLFrameworkBL.DAL.TLPriorityTableAdapters
Imports System.ComponentModel

Namespace BLL
    <DataObject()> Public Class TBLPriorityBL
        Inherits tblPriorityTableAdapter
        Public Sub New(ByVal tran As OleDb.OleDbTransaction, ByVal dbtype As TLDBUtils.Enumerations.TLDBTYPE)
            m_dbtype = dbtype
            Me.SQLTransaction = tran
        End Sub

        Public Function GetAllPriority() As DAL.TLPriority.tblPriorityDataTable
            Return GetAll()
        End Function

        Public Function GetPriorityByID(ByVal Priority_ID As Long) As DAL.TLPriority.tblPriorityDataTable
            Return GetByID(Priority_ID)
        End Function

        Public Function DeletePriority(ByVal Priority_ID As Long) As Boolean
            Dim Priorities As DAL.TLPriority.tblPriorityDataTable
            Priorities = GetByID(Priority_ID)
            ' Deletes only when exactly one row matches. An unknown ID returns False and nothing
            ' is written; True means the delete was sent.
            If Priorities.Rows.Count = 1 Then
                Priorities.Rows(0).Delete()
                Update(Priorities)
                Return True
            End If
            Return False
        End Function

        Public Sub RemovePriorityByWorkshopID(ByVal Workshop_ID As Long)
            Dim Priorities As New DAL.TLPriority.tblPriorityDataTable
            ' The empty table created above is replaced by the query result. All of the workshop's
            ' priorities are then marked deleted and removed in a single Update.
            Priorities = GetByWorkshopID(Workshop_ID)
            For Each Priority As DAL.TLPriority.tblPriorityRow In Priorities.Rows
                Priority.Delete()
            Next
            Update(Priorities)
        End Sub
    End Class
End Namespace
