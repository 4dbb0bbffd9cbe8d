Option Explicit On
Option Strict On

Imports AldeRix.TLDBUtils
Imports AldeRix.TLFrameworkBL.DAL

Namespace BLL
    ''' <summary>
    ''' Stores one grid string per user and object ID pair.
    ''' </summary>
    Public Class TBLUserGridBL
        Inherits TLUserGridTableAdapters.tblUserGridTableAdapter

        Public Sub New(ByVal tran As OleDb.OleDbTransaction, ByVal dbtype As TLDBUtils.Enumerations.TLDBTYPE)
            m_dbtype = dbtype
            SQLTransaction = tran
        End Sub

        ''' <summary>
        ''' Returns the grid of the first matching row, or an empty string when there is none.
        ''' </summary>
        Public Function GetUserGrid(ByVal UID As Long, ByVal OID As Long) As String
            Dim ret As String = ""
            Dim dt As TLUserGrid.tblUserGridDataTable = GetByUserIDObjectID(UID, OID)
            If dt.Rows.Count > 0 Then
                Dim drow As TLUserGrid.tblUserGridRow = CType(dt.Rows(0), TLUserGrid.tblUserGridRow)
                ret = drow.Grid
            End If
            Return ret
        End Function

        ''' <summary>
        ''' Updates the grid if a row exists for this user and object pair, and inserts a new row
        ''' otherwise, so repeated calls keep a single row.
        ''' </summary>
        Public Sub SetUserGrid(ByVal UID As Long, ByVal OID As Long, ByVal Grid As String)
            Dim drow As TLUserGrid.tblUserGridRow
            Dim dt As TLUserGrid.tblUserGridDataTable = GetByUserIDObjectID(UID, OID)
            If dt.Rows.Count > 0 Then
                drow = CType(dt.Rows(0), TLUserGrid.tblUserGridRow)
                drow.Grid = Grid
                ' Only this one existing row is sent to the database.
                Update(drow)
            Else
                drow = dt.NewtblUserGridRow
                drow.User_ID = UID
                drow.Object_ID = OID
                drow.Grid = Grid
                dt.Rows.Add(drow)
                Update(dt)
            End If
        End Sub


    End Class
End Namespace
