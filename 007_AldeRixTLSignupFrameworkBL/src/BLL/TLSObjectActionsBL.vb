Imports AldeRix.TLDBUtils.Enumerations

Namespace BLL
    Public Class TLSObjectActionsBL
        Inherits DAL.TLSObjectsActionTableAdapters.SObjectsActionTableAdapter

        Public Sub New(tran As OleDb.OleDbTransaction, dbtype As TLDBTYPE)
            ' The base adapter is constructed before the database type and transaction are
            ' assigned.
            MyBase.New()
            m_dbtype = dbtype
            SQLTransaction = tran
        End Sub

        ''' <summary>
        ''' Adds a record to the object action table
        ''' </summary>
        ''' <param name="SObjectID">the social object id obtained from the SocialObject table</param>
        ''' <param name="member_Id">the user id (He's the one who made the action via the client)</param>
        ''' <param name="userName">this is a log entry. It can be he name of the user or his email or whatever descriptor that makes the log more pourpose full</param>
        Public Sub AddInstalled(ByVal SObjectID As Long, ByVal member_Id As Long, userName As String)
            ' Each call inserts a new row. Existing rows are never updated or merged, so repeated
            ' installs each leave their own entry.
            Dim ds As New DAL.TLSObjectsAction.SObjectsActionDataTable
            Dim dr = ds.NewSObjectsActionRow

            ' Now is the server's local time, not UTC.
            dr.SObjectsAction_datetime = Now
            dr.SObjectsAction_member_ID = member_Id
            dr.SObjectsAction_Object_ID = SObjectID
            dr.SObjectsAction_type = CInt(eTLSObjectsActionType.actTLSinstall)
            dr.SObjectsAction_user = userName

            ds.AddSObjectsActionRow(dr)

            Me.Update(ds)
        End Sub

        ''' <summary>
        ''' Adds a record to the object action table
        ''' </summary>
        ''' <param name="SObjectID">the social object id obtained from the SocialObject table</param>
        ''' <param name="member_Id">the user id (He's the one who made the action via the client)</param>
        ''' <param name="userName">this is a log entry. It can be he name of the user or his email or whatever descriptor that makes the log more pourpose full</param>
        Public Sub RemoveInstalled(ByVal SObjectID As Long, ByVal member_Id As Long, userName As String)
            Dim ds As New DAL.TLSObjectsAction.SObjectsActionDataTable
            Dim dr = ds.NewSObjectsActionRow

            dr.SObjectsAction_datetime = Now
            dr.SObjectsAction_member_ID = member_Id
            dr.SObjectsAction_Object_ID = SObjectID
            ' A removal is stored as the negated install code, so one column holds both actions.
            ' For example, if the install code were 3, a removal would be saved as -3, and the
            ' sign tells the two apart.
            dr.SObjectsAction_type = CInt(eTLSObjectsActionType.actTLSinstall) * (-1)
            ' Stored as given. It is a descriptor for the log only and is not checked against the
            ' member ID.
            dr.SObjectsAction_user = userName

            ds.AddSObjectsActionRow(dr)

            Me.Update(ds)
        End Sub

    End Class


End Namespace
