' Extends the generated lists table adapter with lookups that run on the caller's transaction. The
' two scalar lookups borrow CommandCollection(8), replacing its text each time and calling
' Override_And_Clear_Parameters after executing. GetByParentID picks the root or sub-list query
' depending on whether a parent is given, and the Update overloads pass straight through to the
' base adapter.
Imports System.Data.OleDb
Imports AldeRix.TLFrameworkBL.DAL
Imports AldeRix.TLFrameworkBL.Exceptions
Imports AldeRix.TLDBUtils
Imports AldeRix.TLFrameworkBL.DATA
Imports System.Web
Imports System.Web.SessionState

Namespace BLL
Partial Public Class TBLListsBL
    Inherits DAL.TLListsTableAdapters.TBLListsTableAdapter

#Region "Constructors"

    ''' <summary>
    ''' MyBase.New() runs the adapter's parameterless constructor first, so the transaction is set
    ''' on a fully built adapter. dbType goes to the adapter's m_dbtype, which its SQLTransaction
    ''' setter reads.
    ''' </summary>
    Public Sub New(ByVal tran As OleDbTransaction, ByVal dbType As TLDBUtils.Enumerations.TLDBTYPE)
        MyBase.New()
        m_dbtype = dbType
        SQLTransaction = tran
    End Sub

#End Region

#Region "Methods"

    ''' <summary>
    ''' Builds only the WITH prefix of a recursive query, so a SELECT over TMP has to be appended.
    ''' The anchor selects the given list, and each step adds lists whose Parent_ID is already in
    ''' TMP. TMP therefore holds the list and all its descendants, e.g. list 5 with child 7 and
    ''' grandchild 9 gives 5, 7, 9.
    ''' </summary>
    Private Function GetNestedQueryByParentListID(ByVal parentListID As Long) As String
        Return " WITH TMP AS ( " & _
                " SELECT List_ID FROM tblLists WHERE List_ID = " + CStr(parentListID) + _
                " UNION ALL " & _
                " SELECT tblLists.List_ID " & _
                    " FROM tblLists " & _
                    " INNER JOIN TMP ON (tblLists.Parent_ID = TMP.List_ID)) "
    End Function

    ''' <summary>
    ''' Returns the Parent_ID of the list. ListID is bound to the ? marker, and the scalar result is
    ''' converted to Long.
    ''' </summary>
    Public Function GetParentIDByListID(ByVal ListID As Long) As Long

        Dim cmdTextTable1 As String

        cmdTextTable1 = "Select Parent_ID " & _
                         "from tblLists" & _
                        " where tblLists.List_ID = ?"

        CommandCollection(8).CommandText = cmdTextTable1
        CommandCollection(8).Parameters.Add(New OleDbParameter("List_ID", ListID))

        Dim res As Long = CommandCollection(8).ExecuteScalar()
        CommandCollection(8).Override_And_Clear_Parameters()
        Return res
    End Function

    ''' <summary>
    ''' Reads Item_Type from tblItems by Item_id, inlining the ID as text instead of adding a
    ''' parameter.
    ''' </summary>
    Public Function GetItemTypeByListID(ByVal ListID As Long) As Long

        Dim cmdText As String
        cmdText = "Select Item_Type from tblItems where Item_id =" + CStr(ListID)
        CommandCollection(8).CommandText = cmdText

        Dim res As Long = CommandCollection(8).ExecuteScalar()
        CommandCollection(8).Override_And_Clear_Parameters()
        Return res
    End Function

    ''' <summary>
    ''' Nothing selects the root-level lists query; any value, including 0, selects that parent's
    ''' sub-lists.
    ''' </summary>
    Public Function GetByParentID(ByVal parentID As System.Nullable(Of Long)) As DAL.TLLists.tblListsDataTable
        If parentID Is Nothing Then
            Return Me.GetDataByRootSubLists()
        Else
            Return Me.GetDataBySubLists(parentID)
        End If
    End Function

    ''' <summary>
    ''' ListID defaults to 0 when omitted; all values go unchanged to the base Update.
    ''' </summary>
    Public Overloads Function Update(ByVal Name As String, ByVal Description As String, ByVal Last_Modified_By As String, ByVal Last_Modified_On As Date, Optional ByVal ListID As Long = 0) As Integer
        Return MyBase.Update(Name, Description, Last_Modified_By, Last_Modified_On, ListID)
    End Function

    Public Overloads Function Update(ByVal Name As System.String, ByVal Description As String, ByVal Last_Modified_By As String, ByVal Last_Modified_On As Date, ByVal List_ID As Global.System.Int64, ByVal Original_List_ID As Global.System.Int64, ByVal Original_Parent_ID As System.Nullable(Of Global.System.Int64), ByVal Original_Universal_ListID As System.String) As Integer
        Return MyBase.Update(Name, Description, Last_Modified_By, Last_Modified_On, List_ID, Original_List_ID, Original_Parent_ID, Original_Universal_ListID)
    End Function

#End Region

End Class

End Namespace
