' Handles data access for checklists and their items; each class extends a generated table adapter
' and takes the caller's transaction and database type. TBLCheckItemsBL inserts items at the end
' of a checklist's sequence and edits, reorders and deletes them, reporting success only when
' exactly one row is affected. TBLCheckListBL creates, renames and deletes checklists. Before
' deleting a checklist row, it removes that checklist's items through a TBLCheckItemsBL built with
' the same transaction. It also links checklists to a lifecycle stage or clears those links,
' returning the summed counts of affected rows.
Imports AldeRix.TLFrameworkBL.DAL
Imports AldeRix.TLFrameworkBL.Exceptions
Imports AldeRix.TLDBUtils.Enumerations
Imports AldeRix.TLDBUtils

Namespace BLL

    Public Class TBLCheckItemsBL
        Inherits DAL.TLCheckItemsTableAdapters.tblCheckItemsTableAdapter
        Public Sub New(ByVal tran As OleDb.OleDbTransaction, ByVal dbtype As TLDBTYPE)
            MyBase.New()
            Me.m_dbtype = dbtype
            Me.SQLTransaction = tran
        End Sub
        ' Method For Changing the Sequence of checklist items between them 
        Public Function ChangeChecklistItemsSequence(ByVal CheckItem_ID As Long, ByVal CheckItem_Sequence As Integer) As Boolean
            ' Sets only this item's sequence; other items of the list keep their values. Returns
            ' False for an unknown ID, or when Update does not report exactly one row.
            Dim dt As TLCheckItems.tblCheckItemsDataTable = Me.GetByID(CheckItem_ID)
            If dt.Rows.Count = 0 Then Return False
            Dim ci As TLCheckItems.tblCheckItemsRow = CType(dt.Rows(0), TLCheckItems.tblCheckItemsRow)

            ci.CheckItem_Sequence = CheckItem_Sequence


            Return Me.Update(dt) = 1
        End Function
        'Method for insert checklist items
        Public Function InsertCheckItem(ByVal CheckItem_Name As String, ByVal Checklist_ID As Long, ByVal CheckItem_Mandatory As Boolean, _
                                 ByVal CheckItem_Owner_User_ID As Long, ByVal CheckItem_Signed_User_ID As Long, ByVal Checkitem_Checked_Date As System.DateTime) As Boolean
            ' insert
            Dim dt As New TLCheckItems.tblCheckItemsDataTable
            Dim ci As TLCheckItems.tblCheckItemsRow = dt.NewtblCheckItemsRow

            ' Appends the item. With a current maximum of 4 the new sequence is 5, and a checklist
            ' with no items (maximum Nothing) starts at 1.
            Dim CI_Order As Integer = If(GetMaxSequencebyCheckListID(Checklist_ID) IsNot Nothing, CType(GetMaxSequencebyCheckListID(Checklist_ID), Integer), 0)
            ci.CheckItem_Sequence = CI_Order + 1

            ' Comparing a DateTime to Nothing tests for its default value, so passing the default
            ' date stores a null checked date.
            If Not Checkitem_Checked_Date = Nothing Then
                ci.Checkitem_Checked_Date = Checkitem_Checked_Date
            Else
                ci.SetCheckitem_Checked_DateNull()
            End If


            ' The mandatory flag is stored as 1 or 0.
            If CheckItem_Mandatory = True Then
                ci.CheckItem_Mandatory = 1
            Else
                ci.CheckItem_Mandatory = 0
            End If

            ci.CheckItem_Name = CheckItem_Name
            ci.CheckItem_Owner_User_ID = CheckItem_Owner_User_ID
            ci.CheckItem_Signed_User_ID = CheckItem_Signed_User_ID
            ci.Checklist_ID = Checklist_ID

            dt.AddtblCheckItemsRow(ci)
            ' True only when exactly one row was inserted.
            Return (Me.Update(dt) = 1)

        End Function

        'Method for updating checklist items
        Public Function UpdateCheckListItem(ByVal CheckItem_Name As String, ByVal Checklist_ID As Long, ByVal CheckItem_Mandatory As Boolean, _
                                 ByVal CheckItem_Owner_User_ID As Long, ByVal CheckItem_Signed_User_ID As Long, ByVal Checkitem_Checked_Date As System.DateTime, ByVal CheckItem_Sequence As Integer, ByVal Original_checkItem_ID As Long) As Boolean
            ' update
            Dim dt As TLCheckItems.tblCheckItemsDataTable = Me.GetByID(Original_checkItem_ID)
            ' An unknown ID returns False. Unlike insert, the caller supplies the sequence, and
            ' the given Checklist_ID replaces the stored one.
            If dt.Rows.Count = 0 Then Return False
            Dim ci As TLCheckItems.tblCheckItemsRow = CType(dt.Rows(0), TLCheckItems.tblCheckItemsRow)


            If Not Checkitem_Checked_Date = Nothing Then
                ci.Checkitem_Checked_Date = Checkitem_Checked_Date
            Else
                ci.SetCheckitem_Checked_DateNull()
            End If


            If CheckItem_Mandatory = True Then
                ci.CheckItem_Mandatory = 1
            Else
                ci.CheckItem_Mandatory = 0
            End If

            ci.CheckItem_Name = CheckItem_Name
            ci.CheckItem_Owner_User_ID = CheckItem_Owner_User_ID
            ci.CheckItem_Sequence = CheckItem_Sequence
            ci.CheckItem_Signed_User_ID = CheckItem_Signed_User_ID
            ci.Checklist_ID = Checklist_ID


            Return Me.Update(dt) = 1

        End Function

        'Method for delete the checklist item
        Public Function DeleteCheckItem(ByVal Original_CheckItem_ID As Long) As Boolean
            'delete an item
            Return Me.DeleteByID(Original_CheckItem_ID) = 1
        End Function

    End Class

    Public Class TBLCheckListBL
        Inherits DAL.TLChecklistTableAdapters.tblChecklistTableAdapter
        Public Sub New(ByVal tran As OleDb.OleDbTransaction, ByVal dbtype As TLDBTYPE)
            MyBase.New()
            Me.m_dbtype = dbtype
            Me.SQLTransaction = tran
        End Sub
        'Method For Inserting checklist
        Public Function InsertCheckList(ByVal CheckList_Name As String, ByVal WorkshopID As Long) As Boolean

            Dim dt As New TLChecklist.tblChecklistDataTable
            Dim Ck As TLChecklist.tblChecklistRow = dt.NewtblChecklistRow

            Ck.Checklist_Name = CheckList_Name
            Ck.Workshop_ID = WorkshopID
            dt.AddtblChecklistRow(Ck)
            Return (Me.Update(dt) = 1)

        End Function
        'Method for updating checklist
        Public Function UpdateCheckList(ByVal CheckList_Name As String, ByVal Original_Checklist_ID As Long) As Boolean
            ' update
            Dim dt As TLChecklist.tblChecklistDataTable = Me.GetByID(Original_Checklist_ID)
            ' An unknown ID returns False.
            If dt.Rows.Count = 0 Then Return False

            Dim Ck As TLChecklist.tblChecklistRow = CType(dt.Rows(0), TLChecklist.tblChecklistRow)

            Ck.Checklist_Name = CheckList_Name


            Return (Me.Update(dt) = 1)

        End Function
        'Overloaded Method for deleting checklist
        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Delete, True)> _
        Public Function DeleteChecklist(ByVal Original_CheckList_ID As Long) As Boolean

            ' Delete Checklist with all its checkItems
            Dim cItemsDT As TLCheckItems.tblCheckItemsDataTable
            ' Built with this object's transaction and database type, so item and checklist
            ' deletion are issued on the same transaction.
            Dim tblcItems As New TBLCheckItemsBL(Me.SQLTransaction, Me.m_dbtype)
            cItemsDT = tblcItems.GetByChecklistID(Original_CheckList_ID)

            ' Items are removed before the checklist row.
            If cItemsDT.Count > 0 Then
                tblcItems.DeleteByChecklistID(Original_CheckList_ID)
            End If

            ' The result reflects only the checklist row: True when exactly one was deleted.
            Return DeleteByID(Original_CheckList_ID) = 1
        End Function

        ''' <summary>
        ''' An empty list runs UpdateClearAllStages for the stage; otherwise UpdateClearStages runs
        ''' once per listed ID. Each element goes through CLng, so it must be a number or numeric
        ''' text. The return is the sum of affected rows, for example 1 + 0 + 2 = 3 for three IDs.
        ''' </summary>
        Public Function ClearUnwantedChecklists(ByVal Stage_ID As Long, ByVal Checklist_ID As ArrayList) As Integer
            Dim WorkIndex As Integer = 0
            Dim GenChecklist As Long 'Get general Checklist ID and put in if
            Dim iTmpCount As Integer = 0

            If Checklist_ID.Count = 0 Then
                iTmpCount = Me.UpdateClearAllStages(Stage_ID)
            Else
                While WorkIndex <= Checklist_ID.Count - 1
                    GenChecklist = CLng(Checklist_ID(WorkIndex))
                    iTmpCount += Me.UpdateClearStages(GenChecklist, Stage_ID)
                    WorkIndex += 1
                End While
            End If

            Return iTmpCount
        End Function

        ''' <summary>
        ''' Each listed checklist is linked to the stage with UpdateStageID and the counts are
        ''' summed. An empty list instead clears all of the stage's checklist links through
        ''' ClearUnwantedChecklists, whose count is not kept, so 0 is returned.
        ''' </summary>
        Public Function UpdateLifecycleStageChecklist(ByVal Stage_ID As Long, ByVal Checklist_ID As ArrayList) As Integer
            Dim GenChecklistID As Long
            Dim WorkIndex As Integer = 0
            Dim iLinkedCount As Integer = 0

            If Checklist_ID.Count <> 0 Then
                While WorkIndex <= Checklist_ID.Count - 1
                    GenChecklistID = CLng(Checklist_ID(WorkIndex))
                    iLinkedCount += Me.UpdateStageID(Stage_ID, GenChecklistID)
                    WorkIndex += 1
                End While
            Else
                ClearUnwantedChecklists(Stage_ID, Checklist_ID)
            End If

            Return iLinkedCount
        End Function

    End Class
End Namespace
