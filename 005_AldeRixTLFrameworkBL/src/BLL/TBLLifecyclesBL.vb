' Business layer over the lifecycles table adapter. It adds, renames, looks up and deletes
' lifecycles, each tied to a workshop. InsertLifecycle goes through AddLifecycle and judges
' success by the returned ID. DeleteLifecycle first removes the lifecycle's stages through a
' stages BL that shares this instance's transaction.
Imports System.Data.OleDb
Imports AldeRix.TLDBUtils.Enumerations
Namespace BLL
    Partial Public Class TBLLifecyclesBL
        Inherits AldeRix.TLFrameworkBL.DAL.TLLifecyclesTableAdapters.tblLifecyclesTableAdapter
        Public Sub New(ByVal tran As OleDbTransaction, ByVal dbtype As TLDBTYPE)
            m_dbtype = dbtype
            SQLTransaction = tran
        End Sub
        ''' <summary>
        ''' Builds a one-row table, saves it with Update, and returns the Lifecycle_ID the row holds
        ''' after the save.
        ''' </summary>
        Public Function AddLifecycle(ByVal name As String, ByVal description As String _
                , ByVal workshopID As Long) As Long

            Dim dt As New AldeRix.TLFrameworkBL.DAL.TLLifecycles.tblLifecyclesDataTable
            Dim dr As AldeRix.TLFrameworkBL.DAL.TLLifecycles.tblLifecyclesRow = dt.NewtblLifecyclesRow
            dr.Lifecycle_Name = name
            dr.Lifecycle_Description = description
            dr.Lifecycle_Workshop_ID = workshopID
            dt.AddtblLifecyclesRow(dr)
            Update(dt)
            Return dr.Lifecycle_ID

        End Function

        ' <summary>
        ' Updates a Lifecycle name and description 
        ' </summary>
        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Update, True)> _
        Public Function UpdateLifecycle(ByVal LifeCycle_ID As Long, ByVal Lifecycle_Name As String, _
        ByVal Lifecycle_Description As String) As Boolean
            Dim lfd As AldeRix.TLFrameworkBL.DAL.TLLifecycles.tblLifecyclesDataTable
            Dim lfr As AldeRix.TLFrameworkBL.DAL.TLLifecycles.tblLifecyclesRow
            Dim recs As Integer
            ' An unknown ID returns False. Otherwise success means Update reported exactly one
            ' affected row.
            lfd = GetByID(LifeCycle_ID)
            If lfd.Rows.Count = 0 Then
                ' do nothing
                Return False
            Else
                lfr = lfd.Rows(0)
                lfr.Lifecycle_Name = Lifecycle_Name
                lfr.Lifecycle_Description = Lifecycle_Description
                recs = Update(lfd)
                Return recs = 1
            End If
        End Function
        ' <summary>
        ' Add new LifeCycle to the Workshop
        ' </summary>
        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Insert, True)> _
        Public Function InsertLifecycle(ByVal LifeCycle_Name As String, ByVal LifeCycle_Description As String, ByVal Workshop_ID As Long) As Boolean
            Dim LcID As Long

            LcID = AddLifecycle(LifeCycle_Name, LifeCycle_Description, Workshop_ID)
            ' Success is any ID above zero.
            Return LcID > 0
        End Function
        Public Function GetLCWorkshopID(ByVal LifeCycle_ID As Long) As Long
            Dim lcd As AldeRix.TLFrameworkBL.DAL.TLLifecycles.tblLifecyclesDataTable
            Dim lcr As AldeRix.TLFrameworkBL.DAL.TLLifecycles.tblLifecyclesRow

            ' The result is 0 when the lifecycle is not found. It is -1 when the row exists but
            ' its workshop ID cannot be read, for example when it is null and the typed property
            ' throws. Otherwise it is the stored workshop ID.
            Dim LCWorkshop_id As Long = 0
            lcd = GetByID(LifeCycle_ID)
            If lcd.Rows.Count > 0 Then
                LCWorkshop_id = -1
                lcr = lcd.Rows(0)
                Try
                    LCWorkshop_id = lcr.Lifecycle_Workshop_ID
                Catch
                End Try
            End If
            Return LCWorkshop_id
        End Function

        Public Function GetLCName(ByVal LifeCycle_ID As Long) As String
            Dim lcd As AldeRix.TLFrameworkBL.DAL.TLLifecycles.tblLifecyclesDataTable
            Dim lcr As AldeRix.TLFrameworkBL.DAL.TLLifecycles.tblLifecyclesRow

            ' The result is empty both when the lifecycle is missing and when its name cannot be
            ' read.
            Dim LCName As String = ""
            lcd = GetByID(LifeCycle_ID)
            If lcd.Rows.Count > 0 Then
                LCName = ""
                lcr = lcd.Rows(0)
                Try
                    LCName = lcr.Lifecycle_Name
                Catch
                End Try
            End If
            Return LCName
        End Function
        Public Function DeleteLifecycle(ByVal LifeCycle_ID As Long) As Boolean
            Dim rows As Integer
            'delete all stages assigned for this lifecycle first
            Dim stagesBL As New TBLStagesBL(SQLTransaction, m_dbtype)
            ' Stages go first so that no stage is left referring to the removed lifecycle. The
            ' result is True only when exactly one lifecycle row was deleted.
            stagesBL.DeleteByLifecycleID(LifeCycle_ID)
            ' delete this lifecycle from lifecycle table
            rows = DeleteByLifecycleID(LifeCycle_ID)
            Return rows = 1

        End Function

    End Class
End Namespace
