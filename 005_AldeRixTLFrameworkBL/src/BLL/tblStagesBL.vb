Option Explicit On
Option Strict On

Imports AldeRix.TLDBUtils

Imports AldeRix.TLFrameworkBL.DAL
Imports AldeRix.TLFrameworkBL.Enumerations


Namespace BLL

    ''' <summary>
    ''' Manages the stages of a lifecycle, ordered by Stage_Sequence_Number within a LifeCycle_ID.
    ''' Deleting a stage also deletes its checklists.
    ''' </summary>
    Public Class TBLStagesBL
        Inherits TLStagesTableAdapters.tblStagesTableAdapter


        ''' <summary>
        ''' Returns the User Alias from the database
        ''' </summary>
        ''' <returns>The user alias</returns>
        Private Function GetUserAlias() As String
            ' Each call creates its own settings adapter on the shared transaction.
            Dim sg As New TBLSystemSettingsBL(SQLTransaction, m_dbtype)
            Return sg.GetUserAlias
        End Function
        ''' <summary>
        ''' Returns the Workshop Alias from the database
        ''' </summary>
        ''' <returns>The Workshop alias</returns>
        Private Function GetWorkshopAlias() As String
            Dim sg As New TBLSystemSettingsBL(SQLTransaction, m_dbtype)
            Return sg.GetWorkshopAlias
        End Function

        ''' <summary>
        ''' Returns a dictionary containing Stage Owner Type
        ''' </summary>
        ''' <returns>A dictionary containing defined workflow Stage owner Type</returns>
        Public Function GetStageOwnerTypeList() As Generic.Dictionary(Of Byte, String)
            ' Keys are StageOwnerType values stored as Byte, and the labels come from the settings
            ' aliases. For example, with no user or workshop caption stored, User maps to "Other
            ' Team member" and Workshop maps to "Space".
            Dim StageType As New Generic.Dictionary(Of Byte, String)
            StageType.Add(StageOwnerType.User, "Other " & GetUserAlias)
            StageType.Add(StageOwnerType.Workshop, GetWorkshopAlias)
            StageType.Add(StageOwnerType.Myself, "Myself")
            Return StageType
        End Function

        Public Sub New(ByVal tran As OleDb.OleDbTransaction, ByVal dbtype As TLDBUtils.Enumerations.TLDBTYPE)
            m_dbtype = dbtype
            SQLTransaction = tran
        End Sub

        ''' <summary>
        ''' Returns a Stage Name identified by his ID
        ''' </summary>
        ''' <param name="StageID">Stage ID</param>
        ''' <returns>The stage name associated to the ID if any, an empty string value if not</returns>
        Public Function GetStageNameByID(ByVal StageID As Long) As String
            ' An unknown ID returns an empty string rather than throwing.
            Dim Stages As TLStages.tblStagesDataTable = Me.GetByID(StageID)
            If Stages.Rows.Count = 0 Then
                Return String.Empty
            End If
            Dim Stage As TLStages.tblStagesRow = CType(Stages.Rows(0), TLStages.tblStagesRow)
            Return Stage.Stage_Name
        End Function

        ''' <summary>
        ''' An unknown stage returns 0, so callers such as IsFirstStage then look up lifecycle 0.
        ''' </summary>
        Public Function GetLifecycleIDByStageID(ByVal StageID As Long) As Long
            Dim Stages As TLStages.tblStagesDataTable = Me.GetByID(StageID)
            If Stages.Rows.Count = 0 Then
                Return 0
            End If
            Dim Stage As TLStages.tblStagesRow = CType(Stages.Rows(0), TLStages.tblStagesRow)
            Return Stage.LifeCycle_ID
        End Function


        ''' <summary>
        ''' Insert a new Stage
        ''' </summary>
        ''' <returns>the ID of the Stage newly inserted</returns>
        Public Function AddStage(ByVal Stage_Name As String, ByVal Stage_Description As String, ByVal Stage_Rule_ID As Long, ByVal Stage_Proc_Received As Boolean, ByVal Stage_Proc_Approved As Boolean, ByVal Stage_Proc_Declined As Boolean, ByVal Stage_Expected_Length As Integer, ByVal Stage_Owner_Type As StageOwnerType, ByVal Stage_Workshop_ID As Long, ByVal Stage_Owner_ID As Long, ByVal LifeCycle_ID As Long) As Long

            ' A zero Stage_Rule_ID, Stage_Expected_Length or Stage_Owner_ID is stored as NULL. The
            ' new stage is placed after the current highest sequence in its lifecycle. Stage_ID is
            ' read from the row after Update, so the returned value depends on the adapter writing
            ' the generated key back into that row.
            Dim dt As New TLStages.tblStagesDataTable
            Dim row As TLStages.tblStagesRow = dt.NewtblStagesRow
            row.Stage_Name = Stage_Name
            row.Stage_Description = Stage_Description
            row.Stage_Proc_Received = Stage_Proc_Received
            row.Stage_Proc_Approved = Stage_Proc_Approved
            row.Stage_Proc_Declined = Stage_Proc_Declined

            If Stage_Rule_ID = 0 Then
                row("Stage_Rule_ID") = System.DBNull.Value
            Else
                row.Stage_Rule_ID = Stage_Rule_ID
            End If
            If Stage_Expected_Length = 0 Then
                row("Stage_Expected_Length") = System.DBNull.Value
            Else
                row.Stage_Expected_Length = Stage_Expected_Length
            End If

            ' With no stages yet the maximum is Nothing and the first stage gets 0. With existing
            ' sequences 0, 1 and 2, Maxseq is 2 and the new stage gets 3.
            Dim Maxseq As Integer? = Me.GetMaxSequenceByLifecycleID(LifeCycle_ID)
            If Maxseq Is Nothing Then
                row.Stage_Sequence_Number = 0
            Else
                row.Stage_Sequence_Number = Maxseq.Value + 1
            End If
            row.Stage_Owner_Type = CByte(Stage_Owner_Type)
            row.Stage_Workshop_ID = Stage_Workshop_ID
            If Stage_Owner_ID = 0 Then
                row.SetStage_Owner_IDNull()
            Else
                row.Stage_Owner_ID = Stage_Owner_ID
            End If
            row.LifeCycle_ID = LifeCycle_ID
            dt.AddtblStagesRow(row)
            Me.Update(dt)

            Return row.Stage_ID

        End Function
        ''' <summary>
        ''' Udpate a Stage
        ''' </summary>
        ''' <returns>true if Stage has been updated</returns>
        Public Function UpdateStage(ByVal Original_Stage_ID As Long, ByVal Stage_Name As String, ByVal Stage_Description As String, ByVal Stage_Rule_ID As Long, ByVal Stage_Proc_Received As Boolean, ByVal Stage_Proc_Approved As Boolean, ByVal Stage_Proc_Declined As Boolean, ByVal Stage_Expected_Length As Integer, ByVal Stage_Owner_Type As StageOwnerType, ByVal Stage_Workshop_ID As Long, ByVal Stage_Owner_ID As Long, ByVal SelectedChecklists As ArrayList) As Boolean
            ' Unlike AddStage, a zero rule ID or a non-positive expected length leaves the stored
            ' value as it is rather than clearing it. An owner ID of 0 still sets the owner to
            ' NULL. Checklist links are updated whatever Update returned, and the result is True
            ' only when exactly one row changed.
            Dim i As Integer
            Dim dt As TLStages.tblStagesDataTable = GetByID(Original_Stage_ID)
            If dt.Rows.Count = 0 Then
                Return False
            End If

            Dim Row As TLStages.tblStagesRow
            Row = CType(dt.Rows(0), TLStages.tblStagesRow)
            Row.Stage_Name = Stage_Name
            Row.Stage_Description = Stage_Description
            If Stage_Rule_ID <> 0 Then Row.Stage_Rule_ID = Stage_Rule_ID
            Row.Stage_Proc_Received = Stage_Proc_Received
            Row.Stage_Proc_Approved = Stage_Proc_Approved
            Row.Stage_Proc_Declined = Stage_Proc_Declined
            If Stage_Expected_Length > 0 Then Row.Stage_Expected_Length = Stage_Expected_Length
            Row.Stage_Owner_Type = CByte(Stage_Owner_Type)
            Row.Stage_Workshop_ID = Stage_Workshop_ID
            If Stage_Owner_ID = 0 Then
                Row.SetStage_Owner_IDNull()
            Else
                Row.Stage_Owner_ID = Stage_Owner_ID
            End If
            i = Update(dt)

            ' Runs after the stage row is saved. A Nothing list leaves the checklist links
            ' untouched.
            UpdateLifecycleStageChecklist(Original_Stage_ID, SelectedChecklists)

            Return i = 1
        End Function

        ''' <summary>
        ''' Changes only this stage's number and does not shift the others, so the caller must keep
        ''' the sequence numbers within a lifecycle distinct and ordered.
        ''' </summary>
        Public Function UpdateStageSequenceNumber(ByVal Stage_ID As Long, ByVal Stage_Sequence_Number As Integer) As Boolean
            Dim i As Integer
            Dim dt As TLStages.tblStagesDataTable = GetByID(Stage_ID)
            If dt.Rows.Count = 0 Then
                Return False
            End If

            Dim Row As TLStages.tblStagesRow
            Row = CType(dt.Rows(0), TLStages.tblStagesRow)
            Row.Stage_Sequence_Number = Stage_Sequence_Number
            i = Update(dt)
            Return i = 1
        End Function

        Private Sub UpdateLifecycleStageChecklist(ByVal Stage_ID As Long, ByVal Checklist_ID As ArrayList)
            If Checklist_ID Is Nothing Then Exit Sub

            Dim CBL As New TBLCheckListBL(Me.SQLTransaction, m_dbtype)
            CBL.UpdateLifecycleStageChecklist(Stage_ID, Checklist_ID)

        End Sub

        ''' <summary>
        ''' Deletes the stage's checklists before the stage row itself. The returned count covers
        ''' stage rows only.
        ''' </summary>
        Public Overrides Function DeleteByStageID(ByVal Stage_ID As Long) As Integer
            Dim cbl As New TBLCheckListBL(SQLTransaction, m_dbtype)
            Dim chlist As TLChecklist.tblChecklistDataTable = cbl.GetByStageID(Stage_ID)
            For Each chrow As TLChecklist.tblChecklistRow In chlist.Rows
                cbl.DeleteChecklist(chrow.Checklist_ID)
            Next
            Return MyBase.DeleteByStageID(Stage_ID)
        End Function
        ''' <summary>
        ''' Goes through the overridden DeleteByStageID for each stage so that checklists are
        ''' removed too. The result is the total number of stage rows deleted.
        ''' </summary>
        Public Overrides Function DeleteByLifecycleID(ByVal Lifecycle_ID As Long) As Integer
            Dim dt As TLStages.tblStagesDataTable = Me.GetByLifecycleID(Lifecycle_ID)
            Dim ret As Integer = 0
            For Each row As TLStages.tblStagesRow In dt.Rows
                ret += Me.DeleteByStageID(row.Stage_ID)
            Next
            Return ret
        End Function

        Public Function IsFirstStage(ByVal Stage_ID As Long) As Boolean
            Dim lcbl As New TBLLifecyclesBL(SQLTransaction, m_dbtype)
            ' The stage's lifecycle is found first, then all stages of that lifecycle are loaded.
            ' An unknown stage gives lifecycle 0.
            Dim dt As TLStages.tblStagesDataTable = GetByLifecycleID(GetLifecycleIDByStageID(Stage_ID))

            If dt.Rows.Count = 0 Then
                Return False
            End If
            ' Sorting ascending by Stage_Sequence_Number puts the first stage at index 0. For
            ' sequences 0, 1 and 3, the stage with 0 is the first.
            Dim row As TLStages.tblStagesRow = CType(dt.Select("", "Stage_Sequence_Number")(0), TLStages.tblStagesRow)
            Return row.Stage_ID = Stage_ID

        End Function

        Public Function IsLastStage(ByVal Stage_ID As Long) As Boolean
            Dim lcbl As New TBLLifecyclesBL(SQLTransaction, m_dbtype)
            Dim dt As TLStages.tblStagesDataTable = GetByLifecycleID(GetLifecycleIDByStageID(Stage_ID))
            If dt.Rows.Count = 0 Then
                Return False
            End If
            ' A descending sort puts the highest sequence first, so that stage counts as the last.
            Dim row As TLStages.tblStagesRow = CType(dt.Select("", "Stage_Sequence_Number desc")(0), TLStages.tblStagesRow)
            Return row.Stage_ID = Stage_ID
        End Function

    End Class

End Namespace
